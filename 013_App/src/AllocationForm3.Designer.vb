<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllocationForm3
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

    Friend WithEvents AllocationGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FourthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EighthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PeriodText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromDateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SeventhGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Allocation627Option As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents FourthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Allocation622Option As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents FirstGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Allocation621Option As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressTaskLabel As DevExpress.XtraEditors.LabelControl
End Class
