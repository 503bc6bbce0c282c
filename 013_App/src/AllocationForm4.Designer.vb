<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllocationForm4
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

    Friend WithEvents SettingsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents StageText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromDateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AllocationGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Allocation627Option As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Allocation622Option As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Allocation621Option As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ProcessNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MergeByAccountOption As DevExpress.XtraEditors.CheckEdit
End Class
