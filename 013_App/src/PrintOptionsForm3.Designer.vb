<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintOptionsForm3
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

    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ColorModeGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ColorBox As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ChildAccountCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PreparerCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DocumentTypeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LanguageGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LanguageBox As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyTypeGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents DateBox As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_NgayCT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MainBox As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
End Class
