<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BackupProgressForm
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

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents Cmd_XuLy As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cmd_Backup As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtCheDoHienHanh As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
End Class
