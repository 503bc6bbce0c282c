Imports System.Data.SqlClient

''' <summary>
''' The voucher screens that VoucherReversalForm opens on a related voucher (Ctrl+E). No form of the
''' program opens a voucher by its page number (Chuyen_tu_phieu_bravalia), so each of these shows that
''' voucher's lines (BP_BH_CHI_TIET) in a grid window of its own, titled with the voucher's kind.
''' </summary>
Public NotInheritable Class VoucherScreen
    Private ReadOnly mTitle As String

    Public Sub New(ByVal title As String)
        mTitle = title
    End Sub

    Public Function Chuyen_tu_phieu_bravalia(ByVal soTrang As String, Optional ByVal md As String = Nothing) As Form
        Dim t As New DataTable
        Using da As New SqlDataAdapter("SELECT So_trang_lq, Ma_ct_lq, Md_lq, ma_vt, ten_vt, so_luong, don_gia, thanh_tien FROM BP_BH_CHI_TIET" &
                                       " WHERE So_trang_lq = @so_trang AND (@md IS NULL OR ISNULL(Md_lq, '') = @md) ORDER BY ID", SqlConn)
            da.SelectCommand.Parameters.AddWithValue("@so_trang", soTrang)
            da.SelectCommand.Parameters.AddWithValue("@md", If(CObj(md), DBNull.Value))
            da.Fill(t)
        End Using
        Dim f As New DevExpress.XtraEditors.XtraForm With {.Text = mTitle & " " & soTrang, .Size = New Size(760, 420)}
        f.Controls.Add(New DevExpress.XtraGrid.GridControl With {.Dock = DockStyle.Fill, .DataSource = t})
        f.Show()
        Return f
    End Function
End Class

Public Module UiDialogs
    Public ReadOnly Frm_nhap_mat_hang_HH As New VoucherScreen("Phiếu nhập hàng hóa")
    Public ReadOnly Frm_xuat_hang_hoa_vat_tu As New VoucherScreen("Phiếu xuất hàng hóa, vật tư")
    Public ReadOnly Frm_Ban_Hang_Hang_Hoa As New VoucherScreen("Phiếu bán hàng hóa")
    Public ReadOnly Frm_Mua_Hang_Dich_Vu As New VoucherScreen("Phiếu mua hàng, dịch vụ")
    Public ReadOnly Frm_Hoa_don_ban_hang As New VoucherScreen("Hóa đơn bán hàng")
    Public ReadOnly frm_thu_tien As New VoucherScreen("Phiếu thu tiền")
End Module

''' <summary>
''' The account picker MonthlyLedgerForm opens (no form of the program picks accounts by group): the
''' accounts of the chart (dmtk) whose three-digit group is named in Nhom, to tick; OK leaves the ticked
''' codes, comma-separated, in Tag, which stays Nothing when the picker is left otherwise.
''' </summary>
Public Class f_ChonTK
    Inherits DevExpress.XtraEditors.XtraForm
    Public Nhom As String = ""
    Friend WithEvents AccountList As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True}
    Friend WithEvents OkButton As New DevExpress.XtraEditors.SimpleButton With {.Text = "Đồng ý", .Dock = DockStyle.Bottom}

    Public Sub New()
        Text = "Chọn tài khoản"
        ClientSize = New Size(320, 400)
        Controls.Add(AccountList)
        Controls.Add(OkButton)
    End Sub

    Private Sub f_ChonTK_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Using da As New SqlDataAdapter("SELECT Tk FROM dmtk ORDER BY Tk", SqlConn)
            Dim t As New DataTable
            da.Fill(t)
            For Each r As DataRow In t.Rows
                If CStr(r(0)).Length >= 3 AndAlso Nhom.Contains(CStr(r(0)).Substring(0, 3)) Then AccountList.Items.Add(r(0))
            Next
        End Using
    End Sub

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        If AccountList.CheckedItems.Count > 0 Then Tag = String.Join(",", AccountList.CheckedItems.Cast(Of Object)())
        DialogResult = DialogResult.OK
    End Sub
End Class

''' <summary>
''' The dialog WarehouseTransferForm hands its choices to before the transfer is processed (no form of
''' the program takes them): it shows the choices; OK prices the month's issues as WarehouseProcessForm does
''' (the accounts picked, else all stock accounts; the warehouses not processed; the average across all
''' warehouses) and records the request in the action log (code 19).
''' </summary>
Public Class mm
    Inherits DevExpress.XtraEditors.XtraForm
    Public s_ma_kho_pck, s_Matk, s_Mak_Kho, s_sqlhanghoa, s_sql, s_kcode As String
    Public i_Thang, i_Nam, tn154, dn154 As Integer
    Friend Opt_ppvTSTGTT, Opt_XuLyGiaVon, Opt_XuLyDuCok, opt_bq, opt_XuatExcel, opt_CoTkKho, Opt_GopTheoHoaDon, Opt_GopTheoNghiepVu As DevExpress.XtraEditors.CheckEdit
    Friend Txt_KhoKPXL, txt_Makho, txt_MaKhoChuanCK As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OkButton As New DevExpress.XtraEditors.SimpleButton With {.Text = "Thực hiện", .Location = New Point(200, 330), .Size = New Size(100, 26)}

    Public Sub New()
        Text = "Xử lý chuyển kho"
        ClientSize = New Size(420, 370)
        Dim y As Integer = 8
        Dim checks = {"Xóa phân phối vỏ", "Xử lý giá vốn", "Xử lý dư có kho", "Bình quân tất cả kho", "Xuất Excel", "Có tài khoản kho", "Gộp theo hóa đơn", "Gộp theo nghiệp vụ"}.Select(Function(c) New DevExpress.XtraEditors.CheckEdit With {.Text = c, .Enabled = False}).ToArray()
        Opt_ppvTSTGTT = checks(0) : Opt_XuLyGiaVon = checks(1) : Opt_XuLyDuCok = checks(2) : opt_bq = checks(3)
        opt_XuatExcel = checks(4) : opt_CoTkKho = checks(5) : Opt_GopTheoHoaDon = checks(6) : Opt_GopTheoNghiepVu = checks(7)
        Dim texts = {"Kho không xử lý", "Mã kho", "Kho chuẩn chuyển kho"}.Select(Function(c) New DevExpress.XtraEditors.TextEdit With {.Tag = c, .ReadOnly = True}).ToArray()
        Txt_KhoKPXL = texts(0) : txt_Makho = texts(1) : txt_MaKhoChuanCK = texts(2)
        For Each c As Control In checks
            c.SetBounds(12, y, 380, 20) : Controls.Add(c) : y += 24
        Next
        For Each t As Control In texts
            Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = CStr(t.Tag), .Location = New Point(12, y + 3)})
            t.SetBounds(160, y, 240, 20) : Controls.Add(t) : y += 26
        Next
        Controls.Add(OkButton)
    End Sub

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        Dim d As New Date(N(), i_Thang, 1)
        Using f As New WarehouseProcessForm()
            f.FromDateEdit.Text = AccDateText(d) : f.ToDateEdit.Text = AccDateText(d.AddMonths(1).AddDays(-1))
            f.AccountCodeEdit.Text = If(opt_CoTkKho.Checked, s_Matk, "152,153,155,156,157")
            f.UnprocessedWarehouseEdit.Text = Txt_KhoKPXL.Text : f.AllWarehousesOption.Checked = opt_bq.Checked
            f.ProcessButton_Click(Me, e)
        End Using
        LuuInBrariTorDACID("'" & i_Nam & "'", "'" & Format(Now, "d/M/yyyy") & "'", "'" & Time().ToString & "'", "'19'", 2, "'Chuyển kho tháng " & i_Thang & "'")
        DialogResult = DialogResult.OK
    End Sub
End Class

''' <summary>MonthlySalesReportForm's full list: the rows of the user's scratch table of the contract summary, to Excel.</summary>
Public NotInheritable Class CMD_DMVT
    Public Shared Sub Begin_inport(ByVal table As String)
        Try
            If String.IsNullOrEmpty(table) Then Throw New InvalidOperationException("Chưa có bảng dữ liệu: bấm Đồng ý trước.")
            ExportGridTOExcel_Version2003(Nothing, "[" & table & "]")
        Catch ex As Exception When TypeOf ex Is SqlException OrElse TypeOf ex Is InvalidOperationException
            MessageBox.Show(ex.Message, "Liệt kê", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
End Class

''' <summary>GridListForm's F12 closes the list and brings back this grid screen (on_fn), which no other form of the program does.</summary>
Partial Class ClosableGridForm
    Public Sub on_fn()
        Show()
        Activate()
    End Sub
End Class
