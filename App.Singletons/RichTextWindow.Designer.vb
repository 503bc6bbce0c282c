<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RichTextWindow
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ContentBox = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'ContentBox
        '
        Me.ContentBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentBox.Name = "ContentBox"
        Me.ContentBox.ReadOnly = True
        Me.ContentBox.TabIndex = 0
        Me.ContentBox.Text = ""
        '
        'RichTextWindow
        '
        Me.ClientSize = New System.Drawing.Size(520, 360)
        Me.Controls.Add(Me.ContentBox)
        Me.Name = "RichTextWindow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Kết quả"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents ContentBox As System.Windows.Forms.RichTextBox
End Class
