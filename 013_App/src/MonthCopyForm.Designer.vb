<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class MonthCopyForm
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

    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CopyOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents SourceGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToMonthBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PhaseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromMonthBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PhaseBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl

End Class
