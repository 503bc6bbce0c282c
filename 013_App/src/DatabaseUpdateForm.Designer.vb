<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DatabaseUpdateForm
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

    Friend WithEvents LabelStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupSource As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupTarget As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmdOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents List_db_Nguon As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents UpdateList As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents CmdSelectAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupPath As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TxtPath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmdBrowsePath As DevExpress.XtraEditors.SimpleButton
End Class
