<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PayableVoucherForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DetailGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CategoryLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CategoryLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VendorCreditLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DeleteWaitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VendorDebtLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EditWaitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DocumentCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AddWaitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents UserCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents AllUsersCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AllDocumentsCheck As DevExpress.XtraEditors.CheckEdit
End Class
