<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrintForm4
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

    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents InfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DocumentDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PeriodGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyTypeOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CurrencyGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LanguageOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintStyleGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintTemplateOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TemplateGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PartnerCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PartnerCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PartnerCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents VoucherCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractNumberLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ContractNumberView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ContractGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SingleOrMultiOptions As DevExpress.XtraEditors.RadioGroup
End Class
