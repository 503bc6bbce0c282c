' Shows one month of voucher lines from the Ct table as a paged journal in a grid, with amounts
' carried from page to page. The Load handler fills the header edits, then the Shown handler, the
' Enter key and the paging buttons all call Kiem_tra_truyen_lenh_Sql(0), which reads month, year,
' rows per page and page number from the edits, queries the month and builds the page. PageDown
' and PageUp in the grid use kieu 1, which depends on the form's KeyDown having already stored the
' key in Phim. Data_Tam, TrangLuaChon and SoTrang carry state between calls, and closing the form
' clears them.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.LookAndFeel
Public NotInheritable Class LedgerForm2
    Dim SDA As SqlDataAdapter
    Dim SDA2 As SqlDataAdapter
    Dim SDA3 As SqlDataAdapter
    Dim Data_giaithich As DataTable
    Dim Data_nguyente As DataTable
    Dim Data_sodu_btk As DataTable
    ''' <summary>
    ''' Holds every line of the month from the last query; the show-all button reads its row count
    ''' to size a single page.
    ''' </summary>
    Dim Data_Tam As DataTable

    Dim Cnnkt_main As SqlConnection

    Dim Tk_Login As String
    Dim Pass_Login As String
    Dim Lan_doi_pass As String
    Dim Pass_Login_Doi As String
    Dim Len_login As String
    Dim Ngay_Login As String
    Dim Gio_login As String
    Dim Id_login As String
    Dim Ma_dv As String

    Dim Mang_menu() As String
    Dim Menu_cha As String
    Dim Menu_con As String
    Dim Phan_quyen_yes As String
    Dim Ten_DoiPass As String
    Dim Ten_DangXuat As String

    Dim Bien_Bt_skd_truong_tuy_chinh As Integer
    Dim Bien_Soft_bt_skd_truong_tuy_chinh As Integer
    Dim Bien_Bt_Skd As Integer
    Dim Bien_Khoa_So_Truong_Tuy_Chinh As Integer
    Dim Bien_BtNhapPS_CheckGhinoCo As Integer
    Dim Bien_BtPhieuNhapKho_CheckTrungMavt As Integer
    Dim Bien_BtNoNhap_CheckTrungMavt As Integer
    Dim Bien_BtDoiTuong As Integer
    Dim Bien_SoftDoiTuong As Integer
    Dim Bien_Bt_Loc_MVT As Integer
    Dim Bien_Bt_SQL_LOC As Integer
    Dim Bien_bt_skd_Truong_Chung_Loc As Integer

    Dim ma_tim_kiem As String
    Dim MaSQL_Ma_chung As String
    Dim TenSQL_Ten_chung As String
    Dim ID_CTU0 As String
    Dim SoCtu As String
    Dim SoDu_CuoiKy_TrangTruoc As String
    Dim Dong_Dau_Tien_2 As String
    Dim Dong_Cuoi_Cung_2 As String
    Dim ten_truong_chung_ma_truong_tuy_chinh As String
    Dim ten_truong_chung_ma_truong As String
    Dim ma_skd_truong_chung As String
    Dim Ma_Textbox_Danh_muc_Chi_Tiet As String
    Dim Ma_Textbox_Danh_muc_Chi_Tiet_Form_Input As String
    Dim Hoten_nv As String
    Dim Ten_nguoi_sinh As String
    Dim so_ctu As String
    Dim Ket_qua_hoi As DialogResult

    Dim Click_tr_Cu As Boolean
    Dim Edit_Form_A As Boolean
    Dim Edit_Form_B As Boolean
    Dim Edit_Form_C As Boolean
    Dim AddrowCTU As Boolean
    Dim BtStartDate As Boolean
    Dim BtDrillDown As Boolean
    Dim da_check_dong_dau_tien_ctu0 As Boolean
    Dim da_check_dong_dau_tien_ctu99 As Boolean
    Dim Chay_1_lan As Boolean
    Dim Chay_2_lan As Boolean
    Dim DaGan_Input_Form As Boolean
    ''' <summary>
    ''' Set on each load to the first and last day of the chosen month and used as the query bounds.
    ''' </summary>
    Dim tungay As Date
    Dim denngay As Date

    Public ExtraText01 As String
    Public ExtraText02 As String
    Public ExtraText03 As String
    Public ExtraText04 As String
    Public ExtraText05 As String
    Public ExtraText06 As String
    Public ExtraText07 As String

    Dim Mang_Ma_Tu_Nhuyen As List(Of String)
    Dim Mang_Ten_Tu_Nhuyen As List(Of String)
    ''' <summary>
    ''' The page on screen, kept between 1 and SoTrang after each load and 0 after closing; the
    ''' previous, next and grid paging steps count from it.
    ''' </summary>
    Dim TrangLuaChon As Integer
    ''' <summary>
    ''' At least 1 after any load, even for an empty month, so the range check in the grid paging
    ''' path always has a valid upper bound.
    ''' </summary>
    Dim SoTrang As Integer
    Dim TrangCu As Integer
    Dim toanha_trai As Integer
    Dim Mang_Vi_Tri_Dong As List(Of Integer)
    Dim Mang_Ma_Lenh_Sql As List(Of String)
    Dim Mang_Ten_Lenh_Sql As List(Of String)
    Dim Mang_Ma_trong_Grid As List(Of String)
    Dim Mang_Ten_trong_Grid As List(Of String)
    Dim Mang_ID_ChungTu As List(Of String)
    Dim Mang_So_CTU As List(Of String)
    Dim Mang_Ten_Cua_So_Form_Input As List(Of String)
    Dim Mang_chi_tiet_ctu99 As List(Of DateTime)
    Dim tongsodu_dauky_Usd As Double
    Dim Chay_Nhieu_Grid As Boolean
    Dim Chay_nhieu_PhieuNhap As Boolean

    Dim Mang_Gridview As List(Of DevExpress.XtraGrid.Views.Grid.GridView)
    Dim Mang_GridControl As List(Of DevExpress.XtraGrid.GridControl)
    Dim Mang_data_Adater As List(Of SqlDataAdapter)
    Dim Mang_data_table As List(Of DataTable)

    Public ExtraTextList01 As List(Of String)
    Public ExtraTextList02 As List(Of String)
    Public ExtraTextList03 As List(Of String)
    Public ExtraTextList04 As List(Of String)
    Public ExtraTextList05 As List(Of String)
    Public ExtraTextList06 As List(Of String)
    Public ExtraTextList07 As List(Of String)

    Dim Mang_Role_ID As List(Of Integer)
    Dim Mang_User_ID As List(Of Integer)
    Dim Mang_GroupName_ID As List(Of Integer)
    Dim Mang_UserID_ID As List(Of Integer)
    Dim Mang_Menu_ID As List(Of Integer)
    Dim Mang_MenuManager_ID As List(Of Integer)

    Dim Mang_Ten_Textbox_Truong_Chung_Click As List(Of String)
    Dim Mang_Ten_SQL_Ma_Truong_Chung As List(Of String)
    Dim Mang_Ten_SQL_Ten_Truong_Chung As List(Of String)
    Dim Mang_Truong_Chung_Cung_De_Hieu_Sau_Vay As List(Of String)
    Dim Mang_Truong_Chung_Soft_Skd As List(Of String)
    Dim Mang_Ten_Textbox_Ma_Dm_Khi_Click As List(Of String)

    Public ExtraTextList08 As List(Of String)
    Public ExtraTextList09 As List(Of String)
    Public ExtraCounter As Integer

    Dim Mang_Xem_CTU As List(Of Boolean)
    Dim Mang_Them_CTU As List(Of Boolean)
    Dim Mang_Sua_CTU As List(Of Boolean)
    Dim Mang_Xoa_CTU As List(Of Boolean)
    Dim Mang_In_Ctu As List(Of Boolean)
    Dim Mang_Xuat_Excel As List(Of Boolean)
    Dim Mang_Quyen_Them_moi_Ctu As List(Of Boolean)
    Dim Mang_Quyen_Them_moi_Danhmuc As List(Of Boolean)
    Dim Mang_Data_Quyen_Grid_Cu As List(Of DataTable)
    Public ExtraGridView As GridView
    Dim Mang_TenBTN_Menu As List(Of String)
    Dim Mang_MaBTN_Menu As List(Of String)
    Dim Mang_TenBTN_HDH_HienThiLen As List(Of String)
    Dim Mang_MaBTN_HDH_HienThiLen As List(Of String)
    Dim Mang_MaHoaBTN_De_HieuSauVay As List(Of String)
    Dim Mang_control_Check_Click As List(Of LabelControl)
    Dim Mang_control_Textbox_Ma_Kho As List(Of LabelControl)
    Public ExtraEditList1 As List(Of TextEdit)
    Public ExtraEditList2 As List(Of TextEdit)
    Public ExtraEditList3 As List(Of TextEdit)
    Dim Mang_txt_so_du As List(Of TextEdit)
    Dim Mang_txt_so_du_USD As List(Of TextEdit)
    Dim Mang_Ten_Kho_Form_Input As List(Of String)
    Dim Mang_Ma_Kho_Form_Input As List(Of String)
    Dim Mang_Ma_KH_NCC As List(Of String)
    Dim Mang_Ma_KH_NCC_Cuoi As List(Of String)
    Dim Mang_Ten_KH_NCC As List(Of String)
    Dim Mang_ID_KH_NCC As List(Of String)
    Dim mang_data As List(Of String)
    Dim mang_data_sqlLoc As List(Of String)

    Dim MaSQL_nv As String
    Dim TenSQL_nv As String
    Dim MaSQL_Kho As String
    Dim TenSQL_Kho As String
    Dim MaSQL_quy As String
    Dim TenSQL_quy As String
    Dim Bao_cao_Ke_toan_tong_hop_Input As String
    Dim Bien_ngay_kho_sua_CopyDuLieu_Menu As Date

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Wired here rather than with Handles, so these four run for the form itself; the grid and
        ' the buttons use Handles below.
        AddHandler Me.FormClosing, AddressOf Reset_Bien_tra_cuu
        AddHandler Me.KeyDown, AddressOf Xu_ly_nut_enter
        AddHandler Me.Load, AddressOf BRAVALIA_2_Load
        AddHandler Me.Shown, AddressOf BRAVALIA_2_Shown
    End Sub

    ''' <summary>
    ''' Exits when there is no focused row or the grid is empty; otherwise PageDown or PageUp goes
    ''' down the kieu 1 path, which reads Phim rather than e.KeyCode.
    ''' </summary>
    Private Sub BRAVALIA_2_Control_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BravaliaGridControl.KeyDown

        If BravaliaGridView.FocusedRowHandle < 0 Then
            Exit Sub
        End If
        If BravaliaGridView.RowCount = 0 Then
            Exit Sub
        End If
        If e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then

            Kiem_tra_truyen_lenh_Sql(1)

        End If

    End Sub

    ''' <summary>The database, the working year and month and this computer; the journal of that month shows once the window is up.</summary>
    Private Sub BRAVALIA_2_Load(ByVal sender As Object, ByVal e As EventArgs)
        DatabaseEdit.Text = ConnectionStrings.DatabaseName : ComputerNameEdit.Text = Environment.MachineName : CompanyNameLabel.Text = G.Dvsd
        ' Page 1 is written before Shown runs the first load, so the first page of the current
        ' month is what appears.
        YearEdit.Text = G.Von_bang_ngay.Year : txtThang.Text = G.Von_bang_ngay.Month : txt_TrangHienHanh.Text = "1" : TableNameLabel.Text = "Nhật ký chung"
    End Sub

    Private Sub BRAVALIA_2_Shown(ByVal sender As Object, ByVal e As EventArgs)
        Kiem_tra_truyen_lenh_Sql(0)
    End Sub

    ''' <summary>The key the window saw last (KeyPreview: before the grid does).</summary>
    Dim Phim As Keys

    ''' <summary>Enter loads the month, rows a page and page typed.</summary>
    Private Sub Xu_ly_nut_enter(ByVal sender As Object, ByVal e As KeyEventArgs)
        Phim = e.KeyCode
        ' Enter anywhere on the form reloads with kieu 0, so any change to month, year, rows per
        ' page or page takes effect.
        If e.KeyCode = Keys.Enter Then Kiem_tra_truyen_lenh_Sql(0)
    End Sub

    Private Sub Reset_Bien_tra_cuu(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        ' With SoTrang at 0, a kieu 1 call fails its range check before the next load.
        Data_Tam = Nothing : TrangLuaChon = 0 : SoTrang = 0
    End Sub

    ''' <summary>
    ''' Shows a page of the journal (the month's voucher lines in date order): kieu 0 the page typed, kieu 1 (PageDown, PageUp
    ''' in the grid) PageDown on the page's last row the next page, PageUp on its first row the page before. A page after the first
    ''' opens with the amount carried from the pages before it; each closes with the amount carried to the next one.
    ''' </summary>
    Private Sub Kiem_tra_truyen_lenh_Sql(ByVal kieu As Integer)
        ' Val returns 0 for empty or non-numeric text, and each 0 is handled later: page 0 clamps
        ' to 1, 0 rows becomes 50, and month 0 is rejected.
        Dim trang = CInt(Val(txt_TrangHienHanh.Text)), n = CInt(Val(RowCountEdit.Text)), m = CInt(Val(txtThang.Text)), y = CInt(Val(YearEdit.Text))
        If kieu = 1 Then
            Dim h = BravaliaGridView.FocusedRowHandle
            ' Only a key on the grid's last row (PageDown) or first row (PageUp) changes page:
            ' with TrangLuaChon 2 and SoTrang 3, PageDown on the last row gives 3. Any other case
            ' gives 0, which the next check rejects, so the grid keeps its own paging within the
            ' page.
            trang = If(Phim = Keys.PageDown AndAlso h = BravaliaGridView.RowCount - 1, TrangLuaChon + 1, If(Phim = Keys.PageUp AndAlso h = 0, TrangLuaChon - 1, 0))
            If trang < 1 OrElse trang > SoTrang Then Return
        End If
        ' Checked before any date is built, because New Date throws for a month outside 1 to 12,
        ' and year 9999 would overflow when AddMonths(1) is applied to December.
        If m < 1 OrElse m > 12 OrElse y < 1900 OrElse y > 9998 Then
            MsgBox("Tháng hoặc năm không hợp lệ.", MsgBoxStyle.Exclamation, Text)
            Return
        End If
        ' A missing or non-positive rows-per-page value falls back to 50 and is written back so
        ' the edit shows the size actually used.
        If n < 1 Then n = 50 : RowCountEdit.Text = "50"
        ' Adding a month and then subtracting a day gives the month's last day whatever its
        ' length, 28 to 31 days.
        tungay = New Date(y, m, 1) : denngay = tungay.AddMonths(1).AddDays(-1)
        ' Ordering by date, number and Id keeps the line order the same on every call, so each
        ' page boundary and each carried sum is reproducible.
        Data_Tam = AccQuery("SELECT ngay_ct, so_ct, dien_giai, tk_no, tk_co, so_tien FROM Ct WHERE ngay_ct >= @p0 AND ngay_ct <= @p1 ORDER BY ngay_ct, so_ct, Id", {tungay, denngay})
        ' For example, 120 lines at 50 a page gives ceiling(2.4) = 3 pages, and an empty month
        ' still gives 1.
        SoTrang = Math.Max(1, CInt(Math.Ceiling(Data_Tam.Rows.Count / n)))
        ' A typed page beyond the range is pulled back into it: 7 with 3 pages shows page 3, and 0
        ' shows page 1.
        TrangLuaChon = Math.Min(Math.Max(trang, 1), SoTrang)
        Dim lines = Data_Tam.Rows.Cast(Of DataRow)(), mang = Data_Tam.Clone(), chuyen = lines.Take((TrangLuaChon - 1) * n).Sum(Function(r) CDec(r("so_tien")))
        ' The carry rows leave date, number and accounts as Nothing, so every column must accept
        ' nulls and be writable.
        For Each c As DataColumn In mang.Columns : c.AllowDBNull = True : c.ReadOnly = False : Next
        ' The first page opens with no carried row, because nothing precedes it.
        If TrangLuaChon > 1 Then mang.Rows.Add(Nothing, Nothing, "Số trang trước chuyển sang", Nothing, Nothing, chuyen)
        For Each r In lines.Skip((TrangLuaChon - 1) * n).Take(n)
            ' After the loop, chuyen is the running total through the last line of this page.
            mang.ImportRow(r) : chuyen += CDec(r("so_tien"))
        Next
        mang.Rows.Add(Nothing, Nothing, If(TrangLuaChon < SoTrang, "Cộng chuyển sang trang sau", "Tổng cộng"), Nothing, Nothing, chuyen)
        ' Because the closing row is the grid's last row, PageDown has to be pressed on that total
        ' row to move on to the next page.
        BravaliaGridView.FocusedRowHandle = 0 : BravaliaGridControl.DataSource = mang
        AccGridColumns(BravaliaGridView, {"ngay_ct|Ngày", "so_ct|Số CT", "dien_giai|Diễn giải", "tk_no|TK nợ", "tk_co|TK có", "so_tien|Số tiền"})
        ' txt_DongHienHanh gets the month position of the page's first line, for example 101 on
        ' page 3 at 50 a page.
        txt_TrangHienHanh.Text = TrangLuaChon : txt_TongSoTrang.Text = SoTrang : txt_DongHienHanh.Text = (TrangLuaChon - 1) * n + 1
        ' Counts only the month's lines, not the carried rows added to the page.
        FilteredRowCountLabel.Text = Data_Tam.Rows.Count & " dòng"
    End Sub

    ''' <summary>The paging buttons (the constructor wires none of them): the page they name, the grid's first or last row, the page typed read again, or every line on one page.</summary>
    Private Sub Nut_phan_trang_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FirstPageButton.Click, PreviousPageButton.Click, NextPageButton.Click, LastPageButton.Click, RefreshButton.Click, Cmd_ShowAlldata.Click, Cmd_To_DongDau.Click, LastRowButton.Click
        ' These two buttons only move the focus within the page shown and do not reload.
        If sender Is Cmd_To_DongDau OrElse sender Is LastRowButton Then
            BravaliaGridView.FocusedRowHandle = If(sender Is Cmd_To_DongDau, 0, BravaliaGridView.RowCount - 1)
            Return
        End If
        ' Sets the page size to the whole month, so everything fits on one page. The value is at
        ' least 1, so an empty month is not reset to 50, and before the first load there is no
        ' table and the size is left unchanged.
        If sender Is Cmd_ShowAlldata AndAlso Data_Tam IsNot Nothing Then RowCountEdit.Text = Math.Max(Data_Tam.Rows.Count, 1)
        ' Previous from page 1 writes 0 and Next from the last page writes SoTrang + 1, and the
        ' reload clamps both back into range. First and Show All write 1, and Refresh keeps
        ' whatever page is typed.
        If sender IsNot RefreshButton Then txt_TrangHienHanh.Text = If(sender Is PreviousPageButton, TrangLuaChon - 1, If(sender Is NextPageButton, TrangLuaChon + 1, If(sender Is LastPageButton, SoTrang, 1)))
        Kiem_tra_truyen_lenh_Sql(0)
    End Sub

End Class
