<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrintForm7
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

    Friend WithEvents PeriodGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents FormatGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LanguageOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents lbl_Matk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PartnerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PartnerLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PartnerLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents InPlaceGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MultiPrintOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CheckGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents UnprintedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OpenTemplateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MarkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TemplateGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents opt_chon_mau_in As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CompanyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_MaCongTy As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExportExcelCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChooseMergeColumnsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ColumnsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MergeColumnsEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MergeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MergeOptions As DevExpress.XtraEditors.RadioGroup
End Class
