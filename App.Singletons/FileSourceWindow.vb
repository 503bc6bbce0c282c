Partial Public Class FileSourceWindow

    ''' <summary>
    ''' PathFileEditor and the other controls stay Nothing until InitializeComponent runs here.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler BrowseButton.Click, AddressOf BrowseButton_Click
        AddHandler ListButton.Click, AddressOf ListButton_Click
    End Sub

    Friend Job As MaintenanceJob = MaintenanceJob.None

    ''' <summary>A user-list file: one user a line, name, password and T/F split by tabs; "T" marks a
    ''' password kept in its encrypted form, no mark leaves it to the encryption chosen here.</summary>
    Private Function ReadRows() As List(Of String())
        Return IO.File.ReadAllLines(Trim(PathFileEditor.Text)).Where(Function(l) Trim(l) <> "").Select(Function(l) (l & vbTab & vbTab).Split(CChar(vbTab))).ToList()
    End Function

    Private Sub BrowseButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Using d As FileDialog = If(Job = MaintenanceJob.SaveUsers, New SaveFileDialog(), CType(New OpenFileDialog(), FileDialog))
            d.Filter = "Danh sách người dùng (*.txt)|*.txt|Tất cả (*.*)|*.*"
            If d.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            PathFileEditor.Text = d.FileName
        End Using
        If Job <> MaintenanceJob.SaveUsers Then Attempt(Sub() FillList(UserList, ReadRows().Select(Function(r) r(0))))
    End Sub

    Private Sub ListButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Attempt(Sub() FillList(UserList, Logins(ServerCombo.Text)))
    End Sub

    ''' <summary>Saves the server's users to the file; or creates the file's users on the server; or
    ''' encrypts the passwords of its rows not marked "T", on the server and in the file.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim path = Trim(PathFileEditor.Text), server = ServerCombo.Text
        If path = "" Then MsgBox("Chưa chọn file danh sách người dùng") : PathFileEditor.Focus() : Exit Sub
        If Job = MaintenanceJob.SaveUsers Then
            If UserList.Items.Count = 0 AndAlso Not Attempt(Sub() FillList(UserList, Logins(server))) Then Exit Sub
            If Attempt(Sub() IO.File.WriteAllLines(path, UserList.Items.Cast(Of String)())) Then MsgBox("Đã lưu " & UserList.Items.Count & " người dùng vào " & path)
            Exit Sub
        End If
        Dim rows As List(Of String()) = Nothing
        If Not Attempt(Sub() rows = ReadRows()) Then Exit Sub
        Dim result As New System.Text.StringBuilder
        For Each r In rows
            Dim change = r(2) = "" OrElse (Job = MaintenanceJob.EncryptPasswords AndAlso UCase(r(2)) <> "T")
            If change Then r(1) = Kept(r(1), EncryptionCombo.Text) : r(2) = EncryptionCombo.Text
            If Job = MaintenanceJob.EncryptPasswords AndAlso Not change Then Continue For
            Try
                SaveLogin(server, r(0), r(1))
                result.AppendLine(r(0) & ": đã lưu (" & r(2) & ")")
            Catch ex As Exception
                result.AppendLine(r(0) & ": " & ex.Message)
            End Try
        Next
        If Job = MaintenanceJob.EncryptPasswords AndAlso Not Attempt(Sub() IO.File.WriteAllLines(path, rows.Select(Function(r) String.Join(vbTab, r.Take(3))))) Then Exit Sub
        FillList(UserList, rows.Select(Function(r) r(0)))
        ShowText(Me, Text, result.ToString())
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

End Class
