' A Windows form that adds one account at a time to the dmtk table. It checks the typed code and
' name and links each new row to an existing parent account. Load and each add call taoketnoi on
' the shared conn field, which is disposed when the form closes.
Imports System.Data.SqlClient

Partial Public NotInheritable Class AccountEntryForm
    Dim conn As SqlConnection

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosed, AddressOf AccountEntryForm_FormClosed
        AddHandler Me.FormClosing, AddressOf AccountEntryForm_FormClosing
        AddHandler Me.Load, AddressOf AccountEntryForm_Load
        AddHandler CmdExit.Click, AddressOf CmdExit_Click
        AddHandler CmdAdd.Click, AddressOf CmdAdd_Click
    End Sub

    Private Sub AccountEntryForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        taoketnoi(conn)
    End Sub

    ''' <summary>An account typed but not added is lost only if the user agrees.</summary>
    Private Sub AccountEntryForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        ' If either box is blank the form closes without asking; only Cancel keeps it open.
        If TxtAccountCode.Text.Trim() <> "" AndAlso TxtAccountName.Text.Trim() <> "" AndAlso
           MsgBox("Tài khoản đang nhập chưa được thêm. Thoát?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then e.Cancel = True
    End Sub

    Private Sub AccountEntryForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If conn IsNot Nothing Then conn.Dispose()
    End Sub

    Private Sub CmdExit_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' Adds the account to the chart (dmtk), its parent the longest account already there that its code
    ''' starts with. Refused: an empty code or name, a code with other than letters and digits, a code already there.
    ''' </summary>
    Private Sub CmdAdd_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim code = TxtAccountCode.Text.Trim(), name = TxtAccountName.Text.Trim()
        ' Checks run in order (code, name, characters) and the first failure gives the message; ""
        ' means no fault.
        Dim fault = If(code = "", "Chưa nhập số hiệu tài khoản.", If(name = "", "Chưa nhập tên tài khoản.", If(Not code.All(AddressOf Char.IsLetterOrDigit), "Số hiệu tài khoản chỉ gồm chữ và số.", "")))
        taoketnoi(conn)
        ' LIKE Tk + '%' matches every row whose Tk is a prefix of the code, the code itself
        ' included, and the longest comes first. With rows 1 and 11, code 1111 gets parent 11; if
        ' 1111 exists it comes first instead.
        Dim cmd As New SqlCommand("SELECT Tk FROM dmtk WHERE @p0 LIKE Tk + '%' ORDER BY LEN(Tk) DESC", conn)
        cmd.Parameters.AddWithValue("@p0", code)
        ' With no matching row the result is Nothing, which becomes "" so the account has no
        ' parent.
        Dim parent = CStr(If(cmd.ExecuteScalar(), ""))
        If fault = "" AndAlso parent = code Then fault = "Tài khoản " & code & " đã có."
        If fault <> "" Then
            MsgBox(fault, MsgBoxStyle.Exclamation, "Thêm tài khoản")
            TxtAccountCode.Focus()
            Return
        End If
        cmd = New SqlCommand("INSERT INTO dmtk (Tk, Ten_tk, Tk_me) VALUES (@p0, @p1, @p2)", conn)
        ' An empty parent is stored as DBNull, so Tk_me is NULL and not an empty string.
        cmd.Parameters.AddWithValue("@p0", code) : cmd.Parameters.AddWithValue("@p1", name) : cmd.Parameters.AddWithValue("@p2", If(parent = "", CObj(DBNull.Value), parent))
        cmd.ExecuteNonQuery()
        ' Clearing both boxes also stops the closing prompt from asking about an account already
        ' added.
        TxtAccountCode.Text = "" : TxtAccountName.Text = ""
        TxtAccountCode.Focus()
    End Sub
End Class
