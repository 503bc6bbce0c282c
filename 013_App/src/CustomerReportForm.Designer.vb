<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomerReportForm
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

    Friend WithEvents DeductReceivableCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents InterestByAccountCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AccountCodeCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLookupEdit As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountGroupControl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_XuLyBuTruKH As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SyncOffsetCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllAccountsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintSubAccountsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SelectAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountListText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GroupCodeGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CustomerCodeGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SalesAgentLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents SalesAgentGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SalesAgentGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintTemplateRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CustomerCodeCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_NgayCT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCodeMainLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GroupCodeMainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LoadAllComboButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LanguageRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CurrencyRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CustomerGroupText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InvoiceNumberLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents InvoiceNumberGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Opt_GopTheoMadtpn As DevExpress.XtraEditors.CheckEdit
End Class
