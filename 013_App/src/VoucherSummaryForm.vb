Imports System.Data.SqlClient

Partial Public NotInheritable Class VoucherSummaryForm
    ''' <summary>
    ''' InitializeComponent must run before any AddHandler below, because it creates the controls;
    ''' wiring an event on a control that is still Nothing would throw.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached here, once per form instance. Attaching the same handler again
        ' would make it run twice for each event.
        AddHandler Me.FormClosed, AddressOf frmdobanhangchitiet_FormClosed
        AddHandler Me.KeyDown, AddressOf FORM_KY_KE_TOAN_KeyDown
        AddHandler Me.Load, AddressOf FORM_LOAD_DOANHTHUTONGHOP_Load
        AddHandler CboThang.SelectedIndexChanged, AddressOf cboThang_SelectedIndexChanged
        AddHandler CmdThoat.Click, AddressOf Cmd_thoat_Click
        AddHandler CmdXemChiTiet.Click, AddressOf Cmd_XemChiTiet_Click
        AddHandler CmdListTongHop.Click, AddressOf cmd_so_Click
        AddHandler ListChungTu.KeyDown, AddressOf ListChungTu_KeyDown
        AddHandler CmdView.Click, AddressOf Cmd_View_Click
        AddHandler CmdIn.Click, AddressOf Cmd_In_Click
        AddHandler CmdCtuCuoi.Click, AddressOf Cmd_ctu_cuoi_Click
        AddHandler CmdCtuDau.Click, AddressOf Cmd_ctu_dau_Click
        AddHandler CmdCtuSau.Click, AddressOf Cmd_ctu_sau_Click
        AddHandler CmdCtuTruoc.Click, AddressOf Cmd_Ctu_truoc_Click
        AddHandler CmdSave.Click, AddressOf Cmd_save_Click
        AddHandler CmdNhapps.Click, AddressOf Cmd_Nhapps_Click
        AddHandler CmdMoBravalia.Click, AddressOf Cmd_Mo_bravalia_Click
        AddHandler CboLctgThView.KeyDown, AddressOf CboLCTG_TH_View_KeyDown
        AddHandler CmdQuayLai.Click, AddressOf Cmd_QuayLai_Click
    End Sub

    Private ma_dvcs As String
    Private ma_dvcs_diengiai As String
    Private ma_tk_ck_dvcs As String
    Private user_name As String
    Private tinh_trang_sd As String
    Private tinh_trang_sd_chitiet As String
    Private dsql As String
    Private ma_nv As String
    Private ma_kh As String
    Private ma_nha_cc As String
    Private ma_lhd As String
    Private strMaChungTu As String
    Private user As String
    Private DienGiai As String
    Private STT_REC As String
    Private ThongTinKhachHang As String
    Private ma_lct As String
    Private ma_nt As String
    Private ma_bp As String
    Private ma_vv As String
    Private ma_kho As String
    Private ma_tt As String
    Private ma_nx As String
    Private Adap_L_ListChungTu As SqlDataAdapter
    Private Adap_L_DoanhThu As SqlDataAdapter
    Private Adap_KiemTraTimKiem As SqlDataAdapter
    ''' <summary>
    ''' These tables exist from construction, so clearing or binding them before the first query
    ''' never meets Nothing. The adapters above stay Nothing until they are assigned.
    ''' </summary>
    Private L_DoanhThu_Data As DataTable = New DataTable
    Private L_ListChungTu_Data As DataTable = New DataTable
    Private L_KiemTraTimKiem_Data As DataTable = New DataTable
    Private current_row_C_DoanhThu As Integer
    Private CommandSQL As SqlCommand
    Private CommandBuilder As SqlCommandBuilder
    Private _tiencl As Double
    Private _tienblk As Double
    Private stt_rec0_VNM As Integer
    Private stt_rec0_USD As Integer
    Private _in_tuy_bien_hd_ban As Integer
    Private _in_tuy_bien_hd_ban_usd As Integer
    Private CN As SqlConnection
    Private param_in As List(Of String)
    Private _Ngay As DateTime
    Private _Thang As DateTime
    Private _Nam As DateTime
    Private ma_hd As String
    Private sr_hd As String
    Private so_hd As String
    Private so_ct As String
    Private CheckView As Boolean

End Class
