' Lets the user keep a server name and TCP port for the next start. The form loads both values
' from a two-line text file under local application data, checks them, writes them back and shows
' the address built from them. The module rereads the file on every call, so a save shows at once.
Partial Public NotInheritable Class ConnectionSettingsForm

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ConnectionSettingsForm_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        MachineNameEditor.Text = KeptSettings()(0)
        TcpNameTextBox.Text = KeptSettings()(1)
        AddressLabel.Text = "Kết nối: " & KeptServer()
    End Sub

    Private Sub ConnectionSettingsForm_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Call CmdThoat_Click(CancelButton, e)
        End If
        ' 116 is the key code of F5, which saves just as the update button does.
        If e.KeyCode = 116 Then
            Call CmdCapNhat_Click(CmdCapNhat, e)
        End If
    End Sub

    Private Sub CmdThoat_Click(sender As System.Object, e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

    Private Sub CmdCapNhat_Click(sender As System.Object, e As System.EventArgs) Handles CmdCapNhat.Click
        If String.IsNullOrEmpty(MachineNameEditor.Text) Then
            MsgBox("Bạn phải nhập vào tên máy để thực hiện cập nhật......?", MsgBoxStyle.Information)
            MachineNameEditor.Focus()
            Exit Sub
        End If
        ' An empty port passes, since All is true on no characters, and KeptServer then leaves the
        ' port off.
        If Not TcpNameTextBox.Text.Trim().All(AddressOf Char.IsDigit) Then
            MsgBox("Cổng TCP phải là số.", MsgBoxStyle.Exclamation)
            TcpNameTextBox.Focus()
            Exit Sub
        End If
        ' Creates the App folder on the first save, because WriteAllLines fails when the folder is
        ' missing.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(SettingsFile))
        IO.File.WriteAllLines(SettingsFile, {MachineNameEditor.Text.Trim(), TcpNameTextBox.Text.Trim()})
        AddressLabel.Text = "Kết nối: " & KeptServer()
        MsgBox("Đã lưu; lần khởi động sau chương trình kết nối " & KeptServer() & ".", MsgBoxStyle.Information)

    End Sub


End Class

''' <summary>The server kept for the next start (ConnectionSettingsForm): its name and TCP port, a line each.</summary>
Friend Module ServerSettings
    Friend ReadOnly SettingsFile As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "App", "Server.txt")

    Friend Function KeptSettings() As String()
        ' Pads with two empty lines and takes two, so a missing or one-line file still yields two
        ' entries, e.g. {"srv"} gives {"srv", ""}.
        Return If(IO.File.Exists(SettingsFile), IO.File.ReadAllLines(SettingsFile).Concat({"", ""}).Take(2).ToArray(), {"", ""})
    End Function

    ''' <summary>The kept server as SqlClient names it: name, or name,port; "" when none is kept.</summary>
    Friend Function KeptServer() As String
        Dim s = KeptSettings()
        ' A port with no name gives "", and "srv" with "1433" gives "srv,1433".
        Return s(0) & If(s(0) <> "" AndAlso s(1) <> "", "," & s(1), "")
    End Function
End Module
