Imports System.Data.SqlClient
Partial Public Class AssetDetailForm
    ''' <summary>
    ''' Closed in AssetDetailForm_FormClosing, and only when it is not Nothing.
    ''' </summary>
    Private CnnString As SqlConnection
    ''' <summary>
    ''' Set by the caller before the form is shown; AssetDetailForm_Load reads it once to decide
    ''' whether to open an asset straight away.
    ''' </summary>
    Public _assetCode As String
    Public _assetName As String
    Public _assetGroup As String
    Private iRowHandle As Integer
    Private DaQuery As SqlDataAdapter 'DataAdapter dung de cap nhat du lieu
    Private DbQuery As DataTable

    ''' <summary>
    ''' With Just My Code on, the debugger will not stop inside this constructor, so an exception
    ''' from the handler wiring below surfaces at the caller instead.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached here with AddHandler, after InitializeComponent has created the
        ' controls; run before it, each control field is still Nothing and the first line throws a
        ' NullReferenceException.
        AddHandler Me.FormClosing, AddressOf AssetDetailForm_FormClosing
        ' Load must be wired before the form is shown, or the load logic never runs.
        AddHandler Me.Load, AddressOf AssetDetailForm_Load
        ' Most KeyDown handlers wired from here on only pass the key to AccEnterTab. Only the
        ' asset code, the parent code, the group code and the grid do more.
        AddHandler TxtTents.KeyDown, AddressOf TxtTents_KeyDown
        AddHandler CmdCapnhat.Click, AddressOf CmdCapnhat_Click
        AddHandler CmdCapnhat.Enter, AddressOf CmdCapnhat_Enter
        AddHandler CmdCapnhat.Leave, AddressOf CmdCapnhat_Leave
        AddHandler TxtDVT.KeyDown, AddressOf TxtDVT_KeyDown
        AddHandler TxtTTVND.KeyDown, AddressOf TxtTTVND_KeyDown
        AddHandler TxtDgVnd.KeyDown, AddressOf TxtDgVnd_KeyDown
        ' ValueChanged also fires when code assigns the value, not only when the user types.
        AddHandler TxtDgVnd.ValueChanged, AddressOf TxtDgVnd_ValueChanged
        AddHandler TxtLuong.KeyDown, AddressOf TxtLuong_KeyDown
        ' Adding a Handles clause for any event wired here would make its handler run twice per
        ' event.
        AddHandler TxtLuong.ValueChanged, AddressOf TxtLuong_ValueChanged
        AddHandler TxtTyGia.KeyDown, AddressOf TxtTyGia_KeyDown
        AddHandler txtTTUSD.KeyDown, AddressOf txtTTUSD_KeyDown
        AddHandler TxtDgUsd.KeyDown, AddressOf TxtDgUsd_KeyDown
        AddHandler TxtDgUsd.ValueChanged, AddressOf TxtDgUsd_ValueChanged
        AddHandler TxtMatsCuoi.KeyDown, AddressOf TxtMatsCuoi_KeyDown
        AddHandler TxtMaTS.KeyDown, AddressOf TxtMaTS_KeyDown
        AddHandler TxtMatsMe.KeyDown, AddressOf TxtMatsMe_KeyDown
        AddHandler TxtTentsMe.KeyDown, AddressOf TxtTentsMe_KeyDown
        AddHandler GridDMCPCPB.KeyDown, AddressOf GridDMCPCPB_KeyDown
        AddHandler TxtLoaiTien.KeyDown, AddressOf TxtLoaiTien_KeyDown
        AddHandler UltraTabControl1.KeyDown, AddressOf UltraTabControl1_KeyDown
        AddHandler TxtMaCt.KeyDown, AddressOf TxtMaCt_KeyDown
        AddHandler TxtMaytcpNo.KeyDown, AddressOf TxtMaytcpNo_KeyDown
        AddHandler TxtMadtpnCo.KeyDown, AddressOf TxtMadtpnCo_KeyDown
        AddHandler TxtMadtpnNo.KeyDown, AddressOf TxtMadtpnNo_KeyDown
        AddHandler TxtDTSD.KeyDown, AddressOf TxtDTSD_KeyDown
        AddHandler TxtTKCP.KeyDown, AddressOf TxtTKCP_KeyDown
        AddHandler TxtTKTS.KeyDown, AddressOf TxtTKTS_KeyDown
        AddHandler TxtUsdKH1Thang.KeyDown, AddressOf TxtUsdKH1Thang_KeyDown
        AddHandler TxtUsdKH1Thang.ValueChanged, AddressOf TxtUsdKH1Thang_ValueChanged
        AddHandler TxtUsdNguyengia.KeyDown, AddressOf TxtUsdNguyengia_KeyDown
        AddHandler TxtCoKh.KeyDown, AddressOf TxtCoKh_KeyDown
        AddHandler TxtNgayTrich.KeyDown, AddressOf TxtNgayTrich_KeyDown
        AddHandler TxtNgayMua.KeyDown, AddressOf TxtNgayMua_KeyDown
        AddHandler TxtVndGtclDauNam.KeyDown, AddressOf TxtVndGtclDauNam_KeyDown
        AddHandler TxtVndLkkhDauNam.KeyDown, AddressOf TxtVndLkkhDauNam_KeyDown
        AddHandler TxtVndKH1Thang.KeyDown, AddressOf TxtVndKH1Thang_KeyDown
        AddHandler TxtThoiGianKH.KeyDown, AddressOf TxtThoiGianKH_KeyDown
        AddHandler TxtVndNguyengia.KeyDown, AddressOf TxtVndNguyengia_KeyDown
        AddHandler TxtTenNhom.KeyDown, AddressOf TxtTenNhom_KeyDown
        AddHandler TxtQuyCach.KeyDown, AddressOf TxtQuyCach_KeyDown
        AddHandler TxtModel.KeyDown, AddressOf TxtModel_KeyDown
        AddHandler TxtNamSanXuat.KeyDown, AddressOf TxtNamSanXuat_KeyDown
        AddHandler TxtNuocSanXuat.KeyDown, AddressOf TxtNuocSanXuat_KeyDown
        AddHandler TxtKyHieu.KeyDown, AddressOf TxtKyHieu_KeyDown
        AddHandler TxtMaNhom.KeyDown, AddressOf TxtMaNhom_KeyDown
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        ' AddHandler binds to the control object current at this moment; replacing the field later
        ' leaves the new control without handlers.
        AddHandler TxtVndKhT12.KeyDown, AddressOf TxtVndKhT12_KeyDown
        AddHandler TxtVndKhT11.KeyDown, AddressOf TxtVndKhT11_KeyDown
        AddHandler TxtVndKh_T10.KeyDown, AddressOf TxtVndKh_T10_KeyDown
        AddHandler TxtVndKh_T09.KeyDown, AddressOf TxtVndKh_T09_KeyDown
        AddHandler TxtVndKhT08.KeyDown, AddressOf TxtVndKhT08_KeyDown
        AddHandler TxtVndKh_T07.KeyDown, AddressOf TxtVndKh_T07_KeyDown
        AddHandler TxtVndKhT06.KeyDown, AddressOf TxtVndKhT06_KeyDown
        AddHandler TxtVndKhT05.KeyDown, AddressOf TxtVndKhT05_KeyDown
        AddHandler TxtVndKhT04.KeyDown, AddressOf TxtVndKhT04_KeyDown
        AddHandler TxtVndKh_T03.KeyDown, AddressOf TxtVndKh_T03_KeyDown
        AddHandler TxtVndKhT02.KeyDown, AddressOf TxtVndKhT02_KeyDown
        AddHandler TxtVndKhT01.KeyDown, AddressOf TxtVndKhT01_KeyDown
        AddHandler CmdAuto.Click, AddressOf CmdAuto_Click
    End Sub

    ''' <summary>Each box and the asset's column (dmtaisan) it holds.</summary>
    Private Function Boxes() As Object()
        ' Pairs laid out flat: each box at an even index, and the dmtaisan column it holds at the
        ' next odd index (24 pairs, 48 items). Adding a field means adding both items together and
        ' in that order, or every later box shifts onto the wrong column. TxtMaTS is not here; the
        ' asset code is passed separately as the key. A new array is built on each call.
        Return {TxtTents, "Ten_ts", TxtMatsMe, "Ma_ts_me", TxtMaNhom, "Ma_nhom", TxtTenNhom, "Ten_nhom", TxtDVT, "Dvt", TxtLuong, "So_luong", TxtDgVnd, "Don_gia", TxtLoaiTien, "Ma_nt",
            TxtTyGia, "Ty_gia", TxtVndNguyengia, "Nguyen_gia", TxtVndLkkhDauNam, "Lkkh_dau", TxtVndKH1Thang, "Kh_thang", TxtThoiGianKH, "Thoi_gian_kh", TxtCoKh, "Co_kh",
            TxtNgayMua, "Ngay_mua", TxtNgayTrich, "Ngay_trich", TxtDTSD, "Doi_tuong_sd", TxtTKTS, "Tk_ts", TxtTKCP, "Tk_cp", TxtQuyCach, "Quy_cach", TxtModel, "Model",
            TxtNamSanXuat, "Nam_sx", TxtNuocSanXuat, "Nuoc_sx", TxtKyHieu, "Ky_hieu"}
    End Function

    Private Function Months() As Control()
        ' Order is what counts: index 0 is month 1 and index 11 is month 12. The mixed names (with
        ' and without an underscore) do not matter, only their place in the list.
        Return {TxtVndKhT01, TxtVndKhT02, TxtVndKh_T03, TxtVndKhT04, TxtVndKhT05, TxtVndKhT06, TxtVndKh_T07, TxtVndKhT08, TxtVndKh_T09, TxtVndKh_T10, TxtVndKhT11, TxtVndKhT12}
    End Function

    Private Sub AssetDetailForm_Load(sender As Object, e As EventArgs)
        ' TsLists runs on the grid, the code boxes, the account boxes, the group, the currency and
        ' TxtCoKh before any asset is loaded. Whatever it sets up on them is therefore in place
        ' when ShowAsset fills them.
        TsLists(GridDMCPCPB, LblMatsMax, {TxtMaTS, TxtMatsMe}, {TxtTKTS, TxtTKCP}, TxtMaNhom, TxtLoaiTien, TxtCoKh)
        ' VB's = treats Nothing and "" as equal, so a caller that never set _assetCode gets an
        ' empty form, just as with "".
        If _assetCode <> "" Then ShowAsset(_assetCode)
    End Sub

    Private Sub AssetDetailForm_FormClosing(sender As Object, e As FormClosingEventArgs)
        If CnnString IsNot Nothing Then CnnString.Close()
    End Sub

    ''' <summary>The asset's details, what is left of its cost, and its depreciation in each month of the working year.</summary>
    Private Sub ShowAsset(code As String)
        TxtMaTS.Text = code
        ' TsShow returning Nothing means no row was found for the code; the message names the code
        ' and the remaining steps are skipped. On success the boxes listed by Boxes() have been
        ' filled, which the next three lines rely on.
        If TsShow(code, Boxes()) Is Nothing Then CatRefuse("Không có tài sản '" & code & "'.") : Return
        ' Reads the parent code just loaded into TxtMatsMe, trimmed, bound as @p0 rather than
        ' joined into the SQL text.
        TxtTentsMe.Text = VcText("SELECT Ten_ts FROM dmtaisan WHERE Ma_ts = @p0", TxtMatsMe.Text.Trim())
        ' What is left of the cost at the start of the year: cost minus opening accumulated
        ' depreciation, e.g. 120,000,000 - 30,000,000 = 90,000,000. The two values are the ones
        ' TsShow just put in the boxes.
        TxtVndGtclDauNam.Value = CDec(TxtVndNguyengia.Value) - CDec(TxtVndLkkhDauNam.Value)
        ' Fills the twelve month boxes in Months() order for the same code, after the other boxes
        ' hold the asset's values.
        TsShowMonths(code, Boxes(), Months())
    End Sub

    ''' <summary>The month's depreciation from the cost, the opening depreciation and the months of its life, and the year's months.</summary>
    Private Sub CmdAuto_Click(sender As Object, e As EventArgs)
        ' Only the boxes change here; nothing is written until Save is pressed. TxtVndKH1Thang has
        ' no ValueChanged handler, so this assignment sets off no further recalculation.
        TxtVndKH1Thang.Value = TsPerMonth(TxtVndNguyengia.Value, TxtVndLkkhDauNam.Value, TxtThoiGianKH.Value)
        ' The month boxes are refilled from the new monthly amount, using the code as it stands in
        ' TxtMaTS.
        TsShowMonths(TxtMaTS.Text, Boxes(), Months())
    End Sub

    ''' <summary>Saves the asset's details (an empty code or name refused).</summary>
    Private Sub CmdCapnhat_Click(sender As Object, e As EventArgs)
        ' ShowAsset runs only when TsWrite returns True, so the form then shows the saved row.
        ' When it returns False the typed values stay on screen for correction.
        If TsWrite(TxtMaTS.Text.Trim(), False, Boxes()) Then ShowAsset(TxtMaTS.Text.Trim())
    End Sub

    Private Sub CmdCapnhat_Enter(sender As Object, e As EventArgs)
        ' Highlights the Save button while it has focus; CmdCapnhat_Leave puts back the system
        ' colour.
        CmdCapnhat.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub CmdCapnhat_Leave(sender As Object, e As EventArgs)
        CmdCapnhat.BackColor = SystemColors.Control
    End Sub

    Private Sub CmdThoat_Click(sender As Object, e As EventArgs)
        Close()
    End Sub

    ''' <summary>The amount and the cost from the quantity and the unit price, when a price is typed.</summary>
    Private Sub TxtDgVnd_ValueChanged(sender As Object, e As EventArgs)
        ' A zero price returns early, so clearing the price leaves the amount and the cost as they
        ' were instead of zeroing them.
        If CDec(TxtDgVnd.Value) = 0 Then Return
        ' Quantity times price, e.g. 3 × 2,000,000 = 6,000,000. The cost is then set to that same
        ' amount.
        TxtTTVND.Value = CDec(TxtLuong.Value) * CDec(TxtDgVnd.Value)
        TxtVndNguyengia.Value = TxtTTVND.Value
    End Sub

    Private Sub TxtLuong_ValueChanged(sender As Object, e As EventArgs)
        ' A quantity change reuses the price handler, so the amount and cost follow either input.
        ' While the price is 0 nothing changes.
        TxtDgVnd_ValueChanged(sender, e)
    End Sub

    ''' <summary>A price in USD: its amount, cost, and the price in VND at the rate.</summary>
    Private Sub TxtDgUsd_ValueChanged(sender As Object, e As EventArgs)
        ' USD amount and USD cost from quantity times USD price, e.g. 2 × 1,500 = 3,000 for both.
        txtTTUSD.Value = CDec(TxtLuong.Value) * CDec(TxtDgUsd.Value) : TxtUsdNguyengia.Value = txtTTUSD.Value
        ' A zero rate skips the VND price. Setting TxtDgVnd.Value raises TxtDgVnd_ValueChanged,
        ' which in turn sets the VND amount and cost. Worked through: 1,500 × 24,000 = 36,000,000
        ' per unit, then × 2 = 72,000,000.
        If CDec(TxtTyGia.Value) <> 0 Then TxtDgVnd.Value = CDec(TxtDgUsd.Value) * CDec(TxtTyGia.Value)
    End Sub

    Private Sub TxtUsdKH1Thang_ValueChanged(sender As Object, e As EventArgs)
        ' Monthly USD depreciation times the rate, e.g. 100 × 24,000 = 2,400,000. With a zero rate
        ' the VND monthly box keeps its value.
        If CDec(TxtTyGia.Value) <> 0 Then TxtVndKH1Thang.Value = CDec(TxtUsdKH1Thang.Value) * CDec(TxtTyGia.Value)
    End Sub

    Private Sub TxtMaTS_KeyDown(sender As Object, e As KeyEventArgs)
        ' Enter loads the typed code, trimmed. AccEnterTab still gets every key, and on Enter it
        ' runs after the load.
        If e.KeyCode = Keys.Enter Then ShowAsset(TxtMaTS.Text.Trim())
        AccEnterTab(e)
    End Sub

    Private Sub TxtMatsMe_KeyDown(sender As Object, e As KeyEventArgs)
        ' Enter fills the parent's name from the parent code, with the same query ShowAsset uses.
        If e.KeyCode = Keys.Enter Then TxtTentsMe.Text = VcText("SELECT Ten_ts FROM dmtaisan WHERE Ma_ts = @p0", TxtMatsMe.Text.Trim())
        AccEnterTab(e)
    End Sub

    Private Sub TxtMaNhom_KeyDown(sender As Object, e As KeyEventArgs)
        ' MAX picks one name when several assets share the group. With no matching asset the
        ' aggregate still returns one row, whose value is NULL.
        If e.KeyCode = Keys.Enter Then TxtTenNhom.Text = VcText("SELECT MAX(Ten_nhom) FROM dmtaisan WHERE Ma_nhom = @p0", TxtMaNhom.Text.Trim())
        AccEnterTab(e)
    End Sub

    Private Sub GridDMCPCPB_KeyDown(sender As Object, e As KeyEventArgs)
        ' An empty code from the grid is ignored. This handler does not call AccEnterTab, unlike
        ' the boxes.
        If e.KeyCode = Keys.Enter AndAlso TsGridCode(GridDMCPCPB) <> "" Then ShowAsset(TsGridCode(GridDMCPCPB))
    End Sub

    Private Sub TxtTents_KeyDown(sender As Object, e As KeyEventArgs)
        ' Like the other pass-through handlers below, this one does nothing but hand the key to
        ' AccEnterTab. Each needs its AddHandler line in the constructor to run at all.
        AccEnterTab(e)
    End Sub

    Private Sub TxtDVT_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtTTVND_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtDgVnd_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtLuong_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtTyGia_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub txtTTUSD_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtDgUsd_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtMatsCuoi_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtTentsMe_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtLoaiTien_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub UltraTabControl1_KeyDown(sender As Object, e As KeyEventArgs)
        ' The tab control itself also passes keys to AccEnterTab, so keys it receives are treated
        ' the same way as in the boxes.
        AccEnterTab(e)
    End Sub

    Private Sub TxtMaCt_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtMaytcpNo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtMadtpnCo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtMadtpnNo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtDTSD_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtTKCP_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtTKTS_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtUsdKH1Thang_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtUsdNguyengia_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtCoKh_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtNgayTrich_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtNgayMua_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtVndGtclDauNam_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtVndLkkhDauNam_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtVndKH1Thang_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtThoiGianKH_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtVndNguyengia_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtTenNhom_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtQuyCach_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtModel_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtNamSanXuat_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtNuocSanXuat_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtKyHieu_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtVndKhT12_KeyDown(sender As Object, e As KeyEventArgs)
        ' The twelve month boxes are filled by TsShowMonths; their key handlers, like this one,
        ' only pass the key on.
        AccEnterTab(e)
    End Sub

    Private Sub TxtVndKhT11_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtVndKh_T10_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtVndKh_T09_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtVndKhT08_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtVndKh_T07_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtVndKhT06_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtVndKhT05_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtVndKhT04_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtVndKh_T03_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtVndKhT02_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtVndKhT01_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
End Class
