' Lets the user record a new operation code with its description and debit and credit accounts.
' The button handler checks its input, then asks the database whether the code exists and inserts
' it only if it does not. After a successful insert the fields are cleared so the next entry can
' be typed. Escape closes the form.
Imports System.Data.SqlClient
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinListView
Partial Public NotInheritable Class JournalEntryForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    Dim cnnIns As SqlConnection

    ''' <summary>
    ''' Adds the entry to the catalog of entries (Dm_nghiep_vu) that the invoice form offers by
    ''' operation code. Refused: no code, a code taken, an account not in the chart.
    ''' </summary>
    Private Sub AddButton_Click(sender As Object, e As EventArgs) Handles AddButton.Click
        ' The code is trimmed first, so a code made only of spaces counts as empty and is refused.
        Dim code = OperationCodeEditor.Text.Trim(), tk = VcUnknownAccount(DebitAccountEditor.Text, CreditAccountEditor.Text)
        If code = "" Then MsgBox("Nhập mã nghiệp vụ.", MsgBoxStyle.Exclamation) : OperationCodeEditor.Focus() : Return
        If tk IsNot Nothing Then MsgBox("Tài khoản '" & tk & "' không có trong danh mục.", MsgBoxStyle.Exclamation) : Return
        taoketnoi(cnnIns)
        ' The command runs on cnnIns after taoketnoi has been given that connection.
        Dim cmd As New SqlCommand("SELECT COUNT(*) FROM Dm_nghiep_vu WHERE Ma_nghiep_vu = @p0", cnnIns)
        cmd.Parameters.AddWithValue("@p0", code)
        ' A count of 1 or more stops here, so nothing is inserted for a code that already exists.
        If CInt(cmd.ExecuteScalar()) > 0 Then MsgBox("Mã nghiệp vụ '" & code & "' đã có.", MsgBoxStyle.Exclamation) : Return
        ' The same command is reused for the insert, so @p0 still holds the code just checked.
        cmd.CommandText = "INSERT INTO Dm_nghiep_vu (Ma_nghiep_vu, Dien_giai, Tk_no, Tk_co) VALUES (@p0, @p1, @p2, @p3)"
        cmd.Parameters.AddWithValue("@p1", DescriptionEditor.Text.Trim())
        cmd.Parameters.AddWithValue("@p2", DebitAccountEditor.Text.Trim())
        cmd.Parameters.AddWithValue("@p3", CreditAccountEditor.Text.Trim())
        cmd.ExecuteNonQuery()
        For Each t In {OperationCodeEditor, DescriptionEditor, DebitAccountEditor, CreditAccountEditor}
            t.Text = ""
        Next
        OperationCodeEditor.Focus()
    End Sub

    Private Sub ExitButton_Click(sender As Object, e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    Private Sub JournalEntryForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Any key other than Escape is passed to AccEnterTab only while an UltraTextEditor has
        ' focus.
        If e.KeyCode = Keys.Escape Then Close() Else If TypeOf ActiveControl Is Infragistics.Win.UltraWinEditors.UltraTextEditor Then AccEnterTab(e)
    End Sub

End Class
