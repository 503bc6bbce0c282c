Imports System.Data.SqlClient
Partial Public Class AssetDetailForm
    Private CnnString As SqlConnection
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
End Class
