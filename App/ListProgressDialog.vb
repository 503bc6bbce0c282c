''' <summary>
''' Lets the user pick items from the materials and goods catalog, listed as "code - name". The
''' selected codes are handed back comma-joined in Tag, with DialogResult OK. The connection opened
''' on Load stays in cnn until FormClosed disposes it, while the reader is closed as soon as the
''' list is filled.
''' </summary>
Public NotInheritable Class ListProgressDialog
    Private cnn As System.Data.SqlClient.SqlConnection
    Private cmd As System.Data.SqlClient.SqlCommand

    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosed, AddressOf ListProgressDialog_FormClosed
        AddHandler Me.Load, AddressOf ListProgressDialog_Load
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
    End Sub

    ''' <summary>The materials and goods of the catalog (dmvt), code and name.</summary>
    Private Sub ListProgressDialog_Load(ByVal sender As Object, ByVal e As EventArgs)
        taoketnoi(cnn)
        cmd = New System.Data.SqlClient.SqlCommand("SELECT Ma_vt, Ten_vt FROM dmvt ORDER BY Ma_vt", cnn)
        Using r = cmd.ExecuteReader()
            While r.Read()
                ' A null name gives an entry of the form "code - ".
                KtdmListBox.Items.Add(r.GetString(0) & " - " & If(r.IsDBNull(1), "", r.GetString(1)))
            End While
        End Using
    End Sub

    Private Sub ListProgressDialog_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If cnn IsNot Nothing Then cnn.Dispose()
    End Sub

    ''' <summary>The codes selected go back to the caller in Tag, comma-separated, with DialogResult OK; none is refused.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        If KtdmListBox.SelectedItems.Count = 0 Then
            MsgBox("Chưa chọn vật tư, hàng hóa.", MsgBoxStyle.Exclamation, Text)
            Return
        End If
        ' Keeps the text before " - ", so "VT01 - Thép" yields "VT01", and selecting two items
        ' gives "VT01,VT02".
        Tag = String.Join(",", KtdmListBox.SelectedItems.Cast(Of String)().Select(Function(s) s.Split({" - "}, StringSplitOptions.None)(0)))
        ' On a dialog shown with ShowDialog, setting DialogResult closes it.
        DialogResult = DialogResult.OK
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Focus that lands on the progress bar is passed on with Tab.
        SendKeys.Send("{TAB}")
    End Sub
End Class
