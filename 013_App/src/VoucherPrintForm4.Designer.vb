<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoucherPrintForm4
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MatkGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupThree As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupTwo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MatkLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MatkLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents LabelTwo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrintDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelEight As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LanguageOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton

    Friend WithEvents GroupFive As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ColorOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupFour As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LandscapeOption As DevExpress.XtraEditors.RadioGroup

    Friend WithEvents ProjectCheck As DevExpress.XtraEditors.CheckEdit

    Friend WithEvents GroupEight As DevExpress.XtraEditors.GroupControl
End Class
