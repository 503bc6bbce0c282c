' Collects an account, partners, a period, a currency and layout options, then builds a partner
' debt book and shows it as a report or sends it to Excel. On load the account and partner pickers
' are filled, every option group is set to its first choice, and the period boxes get their
' starting values. Picking a month rewrites the from and to dates. Enter moves between fields, and
' in many-partner mode it also adds the current partner to a comma-separated list. The print click
' checks the period through BookPeriod, passing TU_Ngay and den_ngay, and the book and its title
' are then built from those two fields.
Imports System.Data.SqlClient
Public NotInheritable Class PrintReportForm2
    Dim cnCommand As SqlClient.SqlCommand
    Dim cn As SqlClient.SqlConnection
    Dim str_ftpath_in As String
    Dim str_ftpath_out As String
    Dim Str_Dia_Chi_Cong_Ty As String
    Dim Str_Ma_So_Thue As String
    Dim StrSql As String
    Dim Str_Ten_Cong_Ty As String
    Dim Str_Dien_Thoai As String
    Dim Str_Fax As String
    Dim Str_Tieu_De As String
    Dim TU_Ngay As Date
    Dim den_ngay As Date
    Dim str_dien_giai As Date
    Dim oExcel As Microsoft.Office.Interop.Excel.Application
    Dim TrinhKy1 As String
    Dim TrinhKy2 As String
    Dim TrinhKy3 As String
    Dim GiamDoc As String
    Dim KeToanTruong As String
    Dim NgayThangNam As String
    Dim str_ngay_thang_nam As String
    Dim FileMau As String
    Dim MorongAs As String
    Dim NguoiLapBieu As String
    Dim ThuQuy As String
    Dim mabc As Integer
    Dim madt As Integer

    ''' <summary>
    ''' Each handler is attached only here, so adding a Handles clause to any of them as well would
    ''' make it run twice per event.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler TxtNgayIn.KeyDown, AddressOf TxtNgayIn_KeyDown
        AddHandler TxtDenNgay.KeyDown, AddressOf TxtDenNgay_KeyDown
        AddHandler TxtThang.SelectedIndexChanged, AddressOf TxtThang_SelectedIndexChanged
        AddHandler TxtThang.KeyDown, AddressOf TxtThang_KeyDown
        AddHandler TxtTuNgay.KeyDown, AddressOf TxtTuNgay_KeyDown
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler Cmd_In.Click, AddressOf Cmd_In_Click
        AddHandler Prg.Enter, AddressOf Prg_Enter
        AddHandler TxtMadtpn.KeyDown, AddressOf TxtMadtpn_KeyDown
        AddHandler OptLoaiTien.EditValueChanged, AddressOf OptLoaiTien_EditValueChanged
        AddHandler OptInNhieu.EditValueChanged, AddressOf OptInNhieu_EditValueChanged
        AddHandler OptInNhieu.KeyDown, AddressOf OptInNhieu_KeyDown
        AddHandler SimpleButton1.Click, AddressOf SimpleButton1_Click
    End Sub

    ' No constructor line wires Load: the form's own event does, through Handles.
    Private Sub PrintReportForm2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        AccFill(TxtMatk, SqlAccounts)
        AccFill(TxtMadtpn, SqlPartners)
        ' Index 0 of OptInNhieu means a single partner, and index 0 of OptMauIn is the layout that
        ' has a balance column.
        OptMauIn.SelectedIndex = 0 : OptLoaiTien.SelectedIndex = 0 : OptInNhieu.SelectedIndex = 0 : ComboBoxEdit1.SelectedIndex = 0 : OPtExport_Excel.SelectedIndex = 0
        AccInitPeriod(TxtThang, TxtTuNgay, TxtDenNgay, TxtNgayIn)
    End Sub

    Private Sub TxtThang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(TxtThang, TxtTuNgay, TxtDenNgay)
    End Sub

    Private Sub TxtNgayIn_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtDenNgay_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtThang_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtTuNgay_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub OptInNhieu_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>Enter on a partner: when printing many, the partner joins the list to print; then the next field.</summary>
    Private Sub TxtMadtpn_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim p = AccValue(TxtMadtpn)
        ' Given the list "A01", entering B02 gives "A01,B02". With an empty list it gives just
        ' "B02", with no leading comma. Entering the same partner twice lists it twice.
        If e.KeyCode = Keys.Enter AndAlso OptInNhieu.SelectedIndex = 1 AndAlso p <> "" Then TxtDsDtpnIn.Text = If(TxtDsDtpnIn.Text.Trim() = "", "", TxtDsDtpnIn.Text.Trim() & ",") & p
        AccEnterTab(e)
    End Sub

    Private Sub OptLoaiTien_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        LblTenLoaiTien.Text = If(OptLoaiTien.SelectedIndex = 1, "Ngoại tệ", "Việt Nam đồng")
    End Sub

    ''' <summary>Many partners: the list to print is open for input.</summary>
    Private Sub OptInNhieu_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        TxtDsDtpnIn.Enabled = OptInNhieu.SelectedIndex = 1
    End Sub

    ''' <summary>"...": many partners, the list to print filled with every partner of the account (of every account when none).</summary>
    Private Sub SimpleButton1_Click(ByVal sender As Object, ByVal e As EventArgs)
        OptInNhieu.SelectedIndex = 1
        ' Date.MaxValue.Date sets no end cutoff, whereas a print with an empty list uses the
        ' chosen to-date.
        TxtDsDtpnIn.Text = String.Join(",", DebtPartners(AccValue(TxtMatk), Date.MaxValue.Date))
    End Sub

    Private Sub Prg_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Focus that lands on the progress control goes straight to the print button.
        Cmd_In.Select()
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Print: each partner's debts on every account (or the account chosen), to the report or to Excel.</summary>
    Private Sub Cmd_In_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim tk = AccValue(TxtMatk), many = OptInNhieu.SelectedIndex = 1
        If Not BookPeriod(TxtTuNgay, TxtDenNgay, TxtNgayIn, TU_Ngay, den_ngay, Nothing) Then Return
        ' In many mode " A01, ,B02 " becomes {"A01","B02"}. In single mode an empty partner box
        ' gives an empty array.
        Dim partners = If(many, TxtDsDtpnIn.Text.Split(","c).Select(Function(x) x.Trim()).Where(Function(x) x <> "").ToArray(), {AccValue(TxtMadtpn)}.Where(Function(x) x <> "").ToArray())
        If partners.Length = 0 AndAlso Not many Then MsgBox("Chưa chọn đối tượng.", MsgBoxStyle.Exclamation) : Return
        ' Only many mode gets here with no partners: every partner of the account up to den_ngay
        ' is printed.
        If partners.Length = 0 Then partners = DebtPartners(tk, den_ngay)
        ' Sort choice 1 orders by voucher number and then date, and any other choice orders by
        ' date and then number. Currency choice 1 passes True.
        Dim t = DebtBook(TU_Ngay, den_ngay, tk, partners, OptLoaiTien.SelectedIndex = 1, Prg, If(ComboBoxEdit1.SelectedIndex = 1, "s.so_ct, s.ngay_ct", "s.ngay_ct, s.so_ct"))
        If t Is Nothing Then MsgBox("Không có số liệu.", MsgBoxStyle.Information) : Return
        ' Excel export returns before any report columns are built.
        If OPtExport_Excel.SelectedIndex = 1 Then AccExcel(oExcel, t, "so_cong_no_doi_tuong") : Return
        ' Each column is "field|heading|width". Layout 0 gives 70+70+80+190+50+50+90+90 plus the
        ' 90 balance column, 780 in all. Layout 1 narrows the description to 150 and has no
        ' balance column, 650 in all.
        Dim cols As New List(Of String) From {"Ma_dtpn|Đối tượng|70", "ngay_ct|Ngày|70", "so_ct|Số CT|80", "dien_giai|Diễn giải|" & If(OptMauIn.SelectedIndex = 1, 150, 190), "Tk|TK|50", "Tk_du|TK ĐƯ|50", "Ps_no|Phát sinh nợ|90", "Ps_co|Phát sinh có|90"}
        If OptMauIn.SelectedIndex = 0 Then cols.Add("Du|Số dư|90")
        ' With account 131 the subtitle ends " - TK 131 - Việt Nam đồng". With no account it ends
        ' " - Việt Nam đồng".
        AccReport("SỔ CÔNG NỢ THEO ĐỐI TƯỢNG", AccPeriod(TU_Ngay, den_ngay, AccDate(TxtNgayIn), If(tk = "", "", " - TK " & tk) & " - " & LblTenLoaiTien.Text), t, cols.ToArray())
    End Sub
End Class
