<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrintForm11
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
    Friend WithEvents AccountLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents txt_ngay_in As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FooterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateRangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SignatureLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Madtpn As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PartnerLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrintStyleRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PrintStyleGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CategoryCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PreparerCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BalanceCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckOptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LanguageRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CurrencyGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LanguageGroup As DevExpress.XtraEditors.GroupControl
End Class
