<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountReportForm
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
    Friend WithEvents AccountGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CacheGroupOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptLoaiTien As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LanguageOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AccountGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
End Class
