Partial Public NotInheritable Class ConnectionSettingsForm

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ConnectionSettingsForm_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub ConnectionSettingsForm_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Call CmdThoat_Click(CancelButton, e)
        End If
        ' 116 is the key code for F5, so F5 runs the same update handler as clicking the button.
        If e.KeyCode = 116 Then
            Call CmdCapNhat_Click(CmdCapNhat, e)
        End If
    End Sub

    Private Sub CmdThoat_Click(sender As System.Object, e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

    Private Sub CmdCapNhat_Click(sender As System.Object, e As System.EventArgs) Handles CmdCapNhat.Click
        ' An empty machine name stops the update here and puts the cursor back in the name field.
        If String.IsNullOrEmpty(MachineNameEditor.Text) Then
            MsgBox("Bạn phải nhập vào tên máy để thực hiện cập nhật......?", MsgBoxStyle.Information)
            MachineNameEditor.Focus()
            Exit Sub
        End If

    End Sub


End Class
