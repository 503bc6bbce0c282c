<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrintForm14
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

    Friend WithEvents ParametersGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EndLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TemplateGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TemplateRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeEdit As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ObjectCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCodeEdit As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GroupCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AllAccountsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ListAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ObjectCodeEdit As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ObjectCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BranchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BranchCodeEdit As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
