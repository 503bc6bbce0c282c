<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LanguagePrintForm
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
    Friend WithEvents CurrencyGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PrintDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LanguageRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LanguageGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents PrintDateGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintStyleGroup As DevExpress.XtraEditors.RadioGroup
End Class
