Imports DevExpress.XtraEditors
Partial Public NotInheritable Class ProductEditForm
    Inherits XtraForm
    ''' <summary>
    ''' Both values stay Nothing until set; the setters store any string, Nothing included, without
    ''' checks.
    ''' </summary>
    Private _caption As String
    Private _subtitle As String

    Public Function GetCaption() As String
        Return _caption
    End Function

    Public Sub SetCaption(ByVal value As String)
        _caption = value
    End Sub

    Public Function GetSubtitle() As String
        Return _subtitle
    End Function

    Public Sub SetSubtitle(ByVal value As String)
        _subtitle = value
    End Sub

    ''' <summary>Each box and the item's column (dmvt) it holds: "" text, "n" number, "d" date.</summary>
    Private Function Boxes() As Object()()
        ' The order of this list fixes the order of the columns written by CmdCapNhat_Click and
        ' read by TxtMadm_Leave, so a new box needs only one entry here, with its column and its
        ' kind. Each call builds fresh arrays.
        Return {New Object() {TxtTendm, "Ten_vt", ""}, New Object() {TxtDonVi, "Dvt", ""}, New Object() {TxtKyHieu, "Ky_hieu", ""}, New Object() {TxtCoThongTinChiTiet, "Chi_tiet", ""},
            New Object() {TxtTaiKhoan, "Tk", ""}, New Object() {TxtMadmMe, "Ma_vt_me", ""}, New Object() {TxtMaNhom, "Ma_nhom", ""}, New Object() {TxtNhaSanXuat, "Nha_sx", ""},
            New Object() {TxtNhacungcap, "Nha_cc", ""}, New Object() {TxtLoNhap, "Lo_nhap", ""}, New Object() {TxtTkDoanhThu, "Tk_dt", ""}, New Object() {TxtTkGiaVon, "Tk_gv", ""},
            New Object() {TxtTkChietKhau, "Tk_ck", ""}, New Object() {txtTkTraLai, "Tk_tl", ""}, New Object() {TxtDonVi1, "Dvt1", ""}, New Object() {TxtDonvi2, "Dvt2", ""}, New Object() {TxtDonvi3, "Dvt3", ""},
            New Object() {TxtTon_T, "Ton_dau", "n"}, New Object() {txtVndTon_T, "Tien_dau", "n"}, New Object() {TxtDgban, "Gia_ban", "n"}, New Object() {TxtDgban1, "Gia_ban1", "n"},
            New Object() {TxtDgban2, "Gia_ban2", "n"}, New Object() {TxtDgban3, "Gia_ban3", "n"}, New Object() {TxtDgban4, "Gia_ban4", "n"}, New Object() {TxtHsqd1, "Hsqd1", "n"},
            New Object() {TxtHsqd2, "Hsqd2", "n"}, New Object() {TxtHsqd3, "Hsqd3", "n"}, New Object() {TxtThueSuat, "Thue_suat", "n"}, New Object() {TxtPtChietKhau, "Pt_ck", "n"},
            New Object() {TxtHanSuDung, "Han_sd", "d"}, New Object() {TxtNgaylo, "Ngay_lo", "d"}}
    End Function

    ''' <summary>The caption and subtitle set by the caller head the form; the accounts fill their list.</summary>
    Private Sub ProductEditForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' In Visual Basic a Nothing string compares equal to "", so a caption or subtitle that was
        ' never set leaves the designer's text in place.
        If GetCaption() <> "" Then LabelControl1.Text = GetCaption()
        If GetSubtitle() <> "" Then Text = GetSubtitle()
        CatCombo(TxtTaiKhoan, SqlAccounts)
    End Sub

    ''' <summary>An item code already there brings the item into the boxes, to be changed.</summary>
    Private Sub TxtMadm_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtMadm.Leave
        ' The trimmed code is looked up. When no row comes back, the code is treated as new and
        ' the boxes keep whatever they hold.
        Dim t = AccQuery("SELECT * FROM dmvt WHERE Ma_vt = @p0", {TxtMadm.Text.Trim()})
        If t.Rows.Count = 0 Then Return
        For Each b In Boxes()
            ' Only the first row is read, and b(1) names its column.
            Dim v = t.Rows(0)(b(1))
            If b(2) = "n" Then
                ' A missing number becomes 0.
                b(0).Value = If(IsDBNull(v), 0D, v)
            ElseIf b(2) = "d" Then
                ' A missing date leaves the box's earlier date untouched, so a date from a
                ' previously loaded item can remain.
                If Not IsDBNull(v) Then b(0).Value = CDate(v)
            Else
                ' Convert.ToString turns DBNull into an empty string, so missing text clears the
                ' box.
                b(0).Text = Convert.ToString(v)
            End If
        Next
        ' Setting Text in code does not fire Leave. Calling both handlers here fills in the group
        ' name and the parent item name for the loaded codes.
        TxtMaNhom_Leave(sender, e) : TxtMadmMe_Leave(sender, e)
    End Sub

    Private Sub TxtMaNhom_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtMaNhom.Leave
        TxtTenNhom.Text = VcText("SELECT Ten_nhom FROM dmnhomvt WHERE Ma_nhom = @p0", TxtMaNhom.Text.Trim())
    End Sub

    Private Sub TxtMadmMe_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtMadmMe.Leave
        TxtTendmMe.Text = VcText("SELECT Ten_vt FROM dmvt WHERE Ma_vt = @p0", TxtMadmMe.Text.Trim())
    End Sub

    Private Sub TxtTaiKhoan_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtTaiKhoan.ValueChanged
        LblTentk.Text = VcText("SELECT Ten_tk FROM dmtk WHERE Tk = @p0", TxtTaiKhoan.Text.Trim())
    End Sub

    ''' <summary>The next free code of the prefix typed (VT when none): the prefix and a number of four digits.</summary>
    Private Sub CmdAuto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdAuto.Click
        ' The prefix is every character before the first digit. For example, "AB12" gives "AB",
        ' while "12X" gives "" and so falls back to "VT".
        Dim prefix = New String(TxtMadm.Text.Trim().TakeWhile(Function(c) Not Char.IsDigit(c)).ToArray())
        If prefix = "" Then prefix = "VT"
        Dim n = 1
        ' Numbers are tried from 1 upward, so the lowest gap is used. With AB0001 and AB0003
        ' taken, the result is AB0002. Past 9999 the format simply gives five digits.
        While CatHas("dmvt", "Ma_vt = @p0", prefix & n.ToString("0000"))
            n += 1
        End While
        TxtMadm.Text = prefix & n.ToString("0000")
        TxtTendm.Focus()
    End Sub

    ''' <summary>Adds the item to the catalog (dmvt), or changes the one of that code; an empty code or name is refused.</summary>
    Private Sub CmdCapNhat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdCapNhat.Click
        Dim code = TxtMadm.Text.Trim()
        ' Nothing is written when the code or the name is blank, and focus goes back to the code
        ' box.
        If code = "" OrElse TxtTendm.Text.Trim() = "" Then CatRefuse("Chưa nhập mã hoặc tên vật tư.") : TxtMadm.Focus() : Return
        Dim bs = Boxes()
        ' The column names are Ma_vt followed by each box's column, and the values are built in
        ' the same order, so the two arrays match index by index. Numbers are passed as they are,
        ' dates are cut to the day, and text is trimmed.
        CatWrite("dmvt", 1, New String() {"Ma_vt"}.Concat(bs.Select(Function(b) CStr(b(1)))).ToArray(),
                 New Object() {code}.Concat(bs.Select(Function(b) If(b(2) = "n", b(0).Value, If(b(2) = "d", CObj(CDate(b(0).Value).Date), b(0).Text.Trim())))).ToArray())
        ' Only the code and the name are cleared. Every other box keeps its value for the next
        ' entry.
        TxtMadm.Text = "" : TxtTendm.Text = ""
        TxtMadm.Focus()
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdThoat.Click
        Close()
    End Sub

    Private Sub ProductEditForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        ' Escape closes the form. Other keys pressed while a TextBox is active go to AccEnterTab.
        If e.KeyCode = Keys.Escape Then Close() Else If TypeOf ActiveControl Is TextBox Then AccEnterTab(e)
    End Sub
End Class
