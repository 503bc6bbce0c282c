<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WipCostProcessForm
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

    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents NgayCtLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SingleProcessCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CurrencyGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyRadioGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CostByInvoiceCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MultiWarehouseCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SelectAccountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectAllAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar01 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents SelectAccount157Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectAccount156Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectAccount155Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectAccount153Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectAccount152Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessLabel As DevExpress.XtraEditors.LabelControl
End Class
