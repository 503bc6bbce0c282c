<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountReportForm2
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

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MaterialLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaterialLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MaterialView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_ngay_in As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LanguageRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents MergeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MergeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton

End Class
