''' <summary>
''' Copies catalog rows from another database into the working database. On load, Tao_form lists as
''' sources the databases ServerDatabases returns, except the working one, and offers three
''' catalogs. CmdXuLy_Click reads the chosen catalog from both databases and compares codes from the
''' working table's first column. It inserts each source row whose code is missing and advances the
''' progress bar once per source row. The fields xXetdk and Cmd hold the insert connection and
''' command during that loop.
''' </summary>
Public NotInheritable Class DataSourceImportForm

#Region "Khai b√°o v√† khoi t·∫°o form"
    Private xXetdk As SqlClient.SqlConnection
    Private Cmd As SqlClient.SqlCommand
    Private s_dstk, sNgay, Stu_Ngay, sDenNgay As String
    Private sTen_Ngay, sTen_Thang, sTen_Quy, sTen_Nam, sTu_Thang, sDen_Thang, sTu_Quy, sDen_quy, Stu_Nam, sDen_Nam, sNgayBD_sau, sNgayKT_Sau, sTu_Ngay2, sDen_Ngay, sChuoi1, sChuoi2, sChuoi3 As String

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
        ' Tao_form runs both when the form loads and again when it closes, so whatever it sets up
        ' is repeated on closing.
        AddHandler MyBase.FormClosed, AddressOf Tao_form
        AddHandler MyBase.Load, AddressOf Tao_form
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler CmdXuLy.Click, AddressOf CmdXuLy_Click
        AddHandler CloseButton.Click, AddressOf CloseButton_Click
    End Sub
#End Region


    ''' <summary>
    ''' The radio values 0, 1 and 2 set in Tao_form index this array, so both must keep the same
    ''' order.
    ''' </summary>
    Private Shared ReadOnly Categories As String() = {"dmtk", "dmkh", "dmvt"}

    ''' <summary>The other databases of the server as sources, the catalogs to take. Runs again on closing (wired so), which only fills the lists anew.</summary>
    Private Sub Tao_form(ByVal sender As Object, ByVal e As EventArgs)
        DataSourceRadio.Properties.Items.Clear()
        ' The name check ignores case, so the working database is left out even when the server
        ' reports it as "ACC" and the connection holds "acc".
        For Each db In ServerDatabases().Where(Function(d) Not d.Equals(ConnectionStrings.DatabaseName, StringComparison.OrdinalIgnoreCase))
            DataSourceRadio.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(db, db))
        Next
        CategoryRadio.Properties.Items.Clear()
        CategoryRadio.Properties.Items.AddRange({New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Tài khoản"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Khách hàng"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Vật tư, hàng hóa")})
        CategoryRadio.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The progress bar only displays progress, so any focus it receives is passed on to the
    ''' process button.
    ''' </summary>
    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        CmdXuLy.Focus()
    End Sub

    ''' <summary>The catalog's rows of the source database whose code (the first column) the working database lacks are added to it; no source chosen is refused.</summary>
    Private Sub CmdXuLy_Click(ByVal sender As Object, ByVal e As EventArgs)
        If DataSourceRadio.SelectedIndex < 0 Then
            MsgBox("Chưa chọn cơ sở dữ liệu nguồn.", MsgBoxStyle.Exclamation)
            Return
        End If
        ' CategoryRadio.SelectedIndex picks the table name; Tao_form sets it to 0, so a catalog is
        ' always chosen.
        Dim table = Categories(CategoryRadio.SelectedIndex), src As New DataTable()
        Using cn = NewConnection(CStr(DataSourceRadio.EditValue))
            Call New SqlClient.SqlDataAdapter("SELECT * FROM [" & table & "]", cn).Fill(src)
        End Using
        Dim mine = AccQuery("SELECT * FROM [" & table & "]", {})
        ' The working table's first column gives the key name, which is then looked up by name in
        ' the source rows. Codes are compared ignoring case, so a source "a01" counts as present
        ' when "A01" exists.
        Dim key = mine.Columns(0).ColumnName, have = New HashSet(Of String)(mine.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))), StringComparer.OrdinalIgnoreCase)
        ' Only columns that both tables share are inserted; source columns the working table lacks
        ' are dropped.
        Dim cols = src.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).Where(Function(c) mine.Columns.Contains(c)).ToList()
        Dim added = 0
        ' The Math.Max call keeps Maximum at least 1 when the source table is empty.
        ProgressBar.Properties.Maximum = Math.Max(src.Rows.Count, 1) : ProgressBar.Position = 0
        xXetdk = NewConnection()
        For Each r As DataRow In src.Rows
            If Not have.Contains(CStr(r(key))) Then
                ' Each missing row gets its own command, with parameters named by position in
                ' cols. For example, cols {Tk, Ten_tk} gives "([Tk], [Ten_tk]) VALUES (@p0, @p1)".
                Cmd = New SqlClient.SqlCommand("INSERT INTO [" & table & "] (" & String.Join(", ", cols.Select(Function(c) "[" & c & "]")) & ") VALUES (" & String.Join(", ", cols.Select(Function(c, i) "@p" & i)) & ")", xXetdk)
                For i = 0 To cols.Count - 1
                    Cmd.Parameters.AddWithValue("@p" & i, r(cols(i)))
                Next
                Cmd.ExecuteNonQuery() : added += 1
            End If
            ProgressBar.Position += 1
        Next
        xXetdk.Dispose()
        StatusLabel.Text = "Đã thêm " & added & " dòng vào " & table & " từ " & CStr(DataSourceRadio.EditValue)
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
