<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountPostingForm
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

    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
#Region "Khai bao bien chung"
    Friend WithEvents RateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DebitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_NgayCT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CreditLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents StageTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RateTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CreditLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_tkco_View As DevExpress.XtraGrid.Views.Grid.GridView
#End Region
    Friend WithEvents OptionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents InvoiceNumberCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txt_tkno As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents DebitView As DevExpress.XtraGrid.Views.Grid.GridView

End Class
