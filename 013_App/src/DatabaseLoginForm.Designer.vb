<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DatabaseLoginForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ConnectionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ServerGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PasswordLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PasswordText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UserNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UserNameText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DatabaseNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ServerNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ServerNameText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FirstCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DatabaseLookup As DevExpress.XtraEditors.LookUpEdit
End Class
