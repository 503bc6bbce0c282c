<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonthRangeExportForm
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DetailOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TimeRangeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ToMonthEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbl_Den_thang As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromMonthEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromMonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents txt_PP_TINH_GT As DevExpress.XtraEditors.LabelControl
End Class
