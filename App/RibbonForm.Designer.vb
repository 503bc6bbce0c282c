Imports DevExpress.XtraBars
Partial Public NotInheritable Class RibbonForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf RibbonForm_Load
        AddHandler Application.Idle, AddressOf Application_Idle
        AddHandler Me.Disposed, AddressOf RibbonForm_Disposed
        AddHandler Me.FormClosed, AddressOf RibbonForm_FormClosed
        AddHandler BarLargeButtonItem1.ItemClick, AddressOf BarLargeButtonItem1_ItemClick
        AddHandler Bar_CongCu_MoTeamViewer.ItemClick, AddressOf Bar_CongCu_MoTeamViewer_ItemClick
        AddHandler Bar_CongCu_ThoatExcel.ItemClick, AddressOf Bar_CongCu_ThoatExcel_ItemClick
        AddHandler ulv_DanhMuc.ItemActivate, AddressOf ListView_ItemActivate
        AddHandler ulv_SoKeToan.ItemActivate, AddressOf ListView_ItemActivate
        AddHandler ulv_SoCongNo.ItemActivate, AddressOf ListView_ItemActivate
        AddHandler ulvSoHangTonKho.ItemActivate, AddressOf ListView_ItemActivate
        AddHandler ulv_XuLyCuoiThang.ItemActivate, AddressOf ListView_ItemActivate
        WireMenu()
        FillLists()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LblTendata = New DevExpress.XtraEditors.LabelControl()
        Me.LblUserName = New DevExpress.XtraEditors.LabelControl()
        Me.LblTenCty = New DevExpress.XtraEditors.LabelControl()
        Me.BarManager1 = New BarManager(Me._components)
        Me.Bar1 = New Bar()
        Me.Bar2 = New Bar()
        Me.Bar_NhapPs = New BarSubItem()
        Me.Bar_NhapPs_01 = New BarLargeButtonItem()
        Me.Bar_NhapPs_02 = New BarLargeButtonItem()
        Me.Bar_NhapPs_03 = New BarLargeButtonItem()
        Me.Bar_NhapPs_04 = New BarLargeButtonItem()
        Me.Bar_NhapPs_05 = New BarLargeButtonItem()
        Me.Bar_Nhap_PT_HD = New BarLargeButtonItem()
        Me.Bar_Nhap_PC = New BarLargeButtonItem()
        Me.Bar3 = New Bar()
        Me.barDockControlTop = New BarDockControl()
        Me.barDockControlBottom = New BarDockControl()
        Me.barDockControlLeft = New BarDockControl()
        Me.barDockControlRight = New BarDockControl()
        Me.LblKy = New DevExpress.XtraEditors.LabelControl()
        Me.LblTenServer = New DevExpress.XtraEditors.LabelControl()
        Me.Bar_HeThongDanhMuc = New BarSubItem()
        Me.Bar_dm_chung_01 = New BarLargeButtonItem()
        Me.Bar_dm_chung_02 = New BarLargeButtonItem()
        Me.Bar_dm_chung_03 = New BarLargeButtonItem()
        Me.Bar_dm_chung_04 = New BarLargeButtonItem()
        Me.Bar_dm_chung_05 = New BarLargeButtonItem()
        Me.Bar_dm_chung_06 = New BarLargeButtonItem()
        Me.Bar_dm_chung_07 = New BarLargeButtonItem()
        Me.Bar_dm_chung_08 = New BarLargeButtonItem()
        Me.Bar_dm_hh_01 = New BarLargeButtonItem()
        Me.Bar_BCTC = New BarSubItem()
        Me.Bar_Thue = New BarSubItem()
        Me.Bar_SoSach = New BarSubItem()
        Me.Bar_BaoTriHeThong = New BarSubItem()
        Me.BarLargeButtonItem1 = New BarLargeButtonItem()
        Me.Bar_CongCuTienIch = New BarSubItem()
        Me.Bar_Help = New BarSubItem()
        Me.Bar_BCTC_01 = New BarLargeButtonItem()
        Me.Bar_BCTC_02 = New BarLargeButtonItem()
        Me.Bar_BCTC_03 = New BarLargeButtonItem()
        Me.Bar_BCTC_04 = New BarLargeButtonItem()
        Me.Bar_BCTC_06 = New BarLargeButtonItem()
        Me.Bar_BCTC_08_01 = New BarLargeButtonItem()
        Me.Bar_BCTC_05 = New BarLargeButtonItem()
        Me.Bar_BCTC_08_02 = New BarLargeButtonItem()
        Me.Bar_Thue_01 = New BarLargeButtonItem()
        Me.Bar_Thue_02 = New BarLargeButtonItem()
        Me.Bar_Thue_03 = New BarLargeButtonItem()
        Me.Bar_Thue_04 = New BarLargeButtonItem()
        Me.Bar_Thue_05 = New BarLargeButtonItem()
        Me.Bar_Thue_06 = New BarLargeButtonItem()
        Me.Bar_Thue_07 = New BarLargeButtonItem()
        Me.Bar_BaoTriHeThong_01 = New BarLargeButtonItem()
        Me.Bar_BaoTriHeThong_02 = New BarLargeButtonItem()
        Me.Bar_BaoTriHeThong_03 = New BarLargeButtonItem()
        Me.Bar_CongCu_01 = New BarLargeButtonItem()
        Me.Bar_CongCu_02 = New BarLargeButtonItem()
        Me.Bar_CongCu_03 = New BarLargeButtonItem()
        Me.Bar_CongCu_04 = New BarLargeButtonItem()
        Me.Bar_CongCu_05 = New BarLargeButtonItem()
        Me.Bar_CongCu_06 = New BarLargeButtonItem()
        Me.Bar_CongCu_07 = New BarLargeButtonItem()
        Me.Bar_CongCu_08 = New BarLargeButtonItem()
        Me.Bar_CongCu_09 = New BarLargeButtonItem()
        Me.Bar_CongCu_10 = New BarLargeButtonItem()
        Me.Bar_CongCu_11 = New BarLargeButtonItem()
        Me.BarChonKieu_BRAVALIA = New BarButtonItem()
        Me.BarButtonItem2 = New BarButtonItem()
        Me.BarButtonItem3 = New BarButtonItem()
        Me.BarButtonItem4 = New BarButtonItem()
        Me.Bar_dm_hh_02 = New BarLargeButtonItem()
        Me.BarAndDockingController1 = New BarAndDockingController(Me._components)
        Me.Bar_CongCu_12 = New BarButtonItem()
        Me.Bar_CongCu_13 = New BarButtonItem()
        Me.Bar_CongCu_14 = New BarButtonItem()
        Me.Bar_CongCu_15 = New BarButtonItem()
        Me.Bar_CongCu_16 = New BarButtonItem()
        Me.Bar_BaoTriHeThong_04 = New BarButtonItem()
        Me.Bar_CongCu_17 = New BarButtonItem()
        Me.Bar_CongCu_18 = New BarButtonItem()
        Me.Bar_CongCu_19 = New BarButtonItem()
        Me.Bar_CongCu_20 = New BarButtonItem()
        Me.Bar_CongCu_21 = New BarButtonItem()
        Me.Bar_dm_hh_03 = New BarButtonItem()
        Me.Bar_dm_hh_04 = New BarButtonItem()
        Me.Bar_dm_cn_01 = New BarButtonItem()
        Me.Bar_dm_cn_02 = New BarButtonItem()
        Me.Bar_dm_cn_03 = New BarButtonItem()
        Me.Bar_dm_cn_04 = New BarButtonItem()
        Me.Bar_dm_cn_05 = New BarButtonItem()
        Me.Bar_dm_cn_06 = New BarButtonItem()
        Me.Bar_dm_cp_01 = New BarButtonItem()
        Me.Bar_dm_cp_02 = New BarButtonItem()
        Me.Bar_dm_cp_03 = New BarButtonItem()
        Me.Bar_baotri = New BarSubItem()
        Me.Bar_baotri_01 = New BarButtonItem()
        Me.Bar_luong_tscd = New BarSubItem()
        Me.Bar_congcu = New BarSubItem()
        Me.Bar_phanquyen = New BarSubItem()
        Me.Bar_xlct = New BarSubItem()
        Me.Bar_Soketoan = New BarSubItem()
        Me.Bar_Soketoan_01 = New BarButtonItem()
        Me.BarSubItem7 = New BarSubItem()
        Me.Bar_So_ktdm = New BarSubItem()
        Me.Bar_soptdt = New BarSubItem()
        Me.BarButtonItem15 = New BarButtonItem()
        Me.BarButtonItem16 = New BarButtonItem()
        Me.Bar_BCTC_08_03 = New BarButtonItem()
        Me.Bar_BCTC_07_01 = New BarButtonItem()
        Me.Bar_BCTC_07_02 = New BarButtonItem()
        Me.Bar_BCTC_07_03 = New BarButtonItem()
        Me.Bar_BCTC_07_04 = New BarButtonItem()
        Me.Bar_BCTC_07_05 = New BarButtonItem()
        Me.Bar_BCTC_07_06 = New BarButtonItem()
        Me.Bar_Soketoan_02 = New BarButtonItem()
        Me.Bar_Soketoan_03 = New BarButtonItem()
        Me.Bar_Soketoan_04 = New BarButtonItem()
        Me.Bar_Soketoan_05 = New BarButtonItem()
        Me.Bar_Soketoan_06 = New BarButtonItem()
        Me.Bar_Soketoan_07 = New BarButtonItem()
        Me.Bar_Soketoan_08 = New BarButtonItem()
        Me.Bar_Soketoan_09 = New BarButtonItem()
        Me.Bar_Soketoan_10 = New BarButtonItem()
        Me.Bar_Soketoan_11 = New BarButtonItem()
        Me.Bar_Soketoan_12 = New BarButtonItem()
        Me.Bar_Soketoan_13 = New BarButtonItem()
        Me.Bar_Soketoan_14 = New BarButtonItem()
        Me.Bar_Soketoan_15 = New BarButtonItem()
        Me.BarButtonItem39 = New BarButtonItem()
        Me.BarButtonItem40 = New BarButtonItem()
        Me.BarButtonItem41 = New BarButtonItem()
        Me.BarButtonItem42 = New BarButtonItem()
        Me.BarButtonItem43 = New BarButtonItem()
        Me.BarButtonItem44 = New BarButtonItem()
        Me.BarButtonItem45 = New BarButtonItem()
        Me.BarButtonItem46 = New BarButtonItem()
        Me.BarButtonItem47 = New BarButtonItem()
        Me.BarButtonItem48 = New BarButtonItem()
        Me.BarStaticItem1 = New BarStaticItem()
        Me.Bar_So_kthd_01 = New BarStaticItem()
        Me.Bar_So_kthd_02 = New BarButtonItem()
        Me.Bar_So_kthd_03 = New BarButtonItem()
        Me.Bar_So_kthd_04 = New BarButtonItem()
        Me.Bar_So_kthd_05 = New BarButtonItem()
        Me.Bar_So_kthd_06 = New BarButtonItem()
        Me.Bar_So_kthd_07 = New BarButtonItem()
        Me.So_ktcn_ct_01 = New BarButtonItem()
        Me.So_ktcn_ct_02 = New BarButtonItem()
        Me.So_ktcn_ct_03 = New BarButtonItem()
        Me.So_ktcn_ct_04 = New BarButtonItem()
        Me.So_kthoadon_01 = New BarButtonItem()
        Me.So_kthoadon_02 = New BarButtonItem()
        Me.So_kthoadon_03 = New BarButtonItem()
        Me.So_kthoadon_04 = New BarButtonItem()
        Me.BarStaticItem3 = New BarStaticItem()
        Me.Bar_So_ktdm_01 = New BarButtonItem()
        Me.Bar_So_ktdm_02 = New BarButtonItem()
        Me.Bar_So_ktdm_03 = New BarButtonItem()
        Me.Bar_So_ktdm_04 = New BarButtonItem()
        Me.Bar_So_ktdm_05 = New BarButtonItem()
        Me.BarStaticItem4 = New BarStaticItem()
        Me.Bar_so_ktdmkho_01 = New BarButtonItem()
        Me.Bar_so_ktdmkho_02 = New BarButtonItem()
        Me.BarStaticItem5 = New BarStaticItem()
        Me.Bar_so_ktdmlo_01 = New BarButtonItem()
        Me.Bar_so_ktdmlo_02 = New BarButtonItem()
        Me.Bar_so_ktdmlo_03 = New BarButtonItem()
        Me.Bar_so_ktdmlo_04 = New BarButtonItem()
        Me.Bar_Soptcp = New BarSubItem()
        Me.Bar_so_ktgtct = New BarSubItem()
        Me.Bar_So_kthd = New BarSubItem()
        Me.So_ktcn_ct = New BarSubItem()
        Me.So_kthoadon = New BarSubItem()
        Me.BarButtonItem76 = New BarButtonItem()
        Me.BarButtonItem78 = New BarButtonItem()
        Me.BarButtonItem79 = New BarButtonItem()
        Me.Bar_So_ktcn = New BarSubItem()
        Me.Bar_SoCongNo_dt_01 = New BarButtonItem()
        Me.Bar_SoCongNo_dt_02 = New BarButtonItem()
        Me.Bar_SoCongNo_dt_03 = New BarButtonItem()
        Me.Bar_SoCongNo_dt_04 = New BarButtonItem()
        Me.Bar_SoCongNo_dt_05 = New BarButtonItem()
        Me.Bar_SoCongNo_dt_06 = New BarButtonItem()
        Me.Bar_SoCongNo_dt_07 = New BarButtonItem()
        Me.Bar_SoCongNo_dt_08 = New BarButtonItem()
        Me.Bar_SoCongNo_dt_09 = New BarButtonItem()
        Me.BarButtonItem80 = New BarButtonItem()
        Me.Bar_soptdt_01 = New BarButtonItem()
        Me.Bar_soptdt_02 = New BarButtonItem()
        Me.Bar_soptdt_12 = New BarButtonItem()
        Me.Bar_soptdt_11 = New BarButtonItem()
        Me.Bar_soptdt_14 = New BarButtonItem()
        Me.Bar_soptdt_03 = New BarButtonItem()
        Me.Bar_soptdt_04 = New BarButtonItem()
        Me.Bar_soptdt_05 = New BarButtonItem()
        Me.Bar_soptdt_06 = New BarButtonItem()
        Me.Bar_dm_chung = New BarSubItem()
        Me.Bar_dm_cn = New BarSubItem()
        Me.Bar_dm_hh = New BarSubItem()
        Me.Bar_dm_cp = New BarSubItem()
        Me.Bar_soptdt_07 = New BarButtonItem()
        Me.Bar_soptdt_08 = New BarButtonItem()
        Me.Bar_soptdt_09 = New BarButtonItem()
        Me.Bar_soptdt_10 = New BarButtonItem()
        Me.Bar_Soptcp_01 = New BarButtonItem()
        Me.Bar_Soptcp_02 = New BarButtonItem()
        Me.Bar_Soptcp_03 = New BarButtonItem()
        Me.Bar_Soptcp_04 = New BarButtonItem()
        Me.Bar_Soptcp_05 = New BarButtonItem()
        Me.Bar_Soptcp_06 = New BarButtonItem()
        Me.Bar_Soptcp_07 = New BarButtonItem()
        Me.Bar_Soptcp_08 = New BarButtonItem()
        Me.Bar_so_ktgtct_01 = New BarButtonItem()
        Me.Bar_so_ktgtct_02 = New BarButtonItem()
        Me.Bar_so_ktgtct_03 = New BarButtonItem()
        Me.Bar_so_ktgtct_04 = New BarButtonItem()
        Me.Bar_so_ktgtct_05 = New BarButtonItem()
        Me.Bar_so_ktgtct_06 = New BarButtonItem()
        Me.Bar_so_ktgtct_07 = New BarButtonItem()
        Me.Bar_so_ktgtct_08 = New BarButtonItem()
        Me.Bar_so_ktgtct_09 = New BarButtonItem()
        Me.Bar_so_ktgtct_10 = New BarButtonItem()
        Me.Bar_baotri_02 = New BarButtonItem()
        Me.Bar_baotri_03 = New BarButtonItem()
        Me.Bar_baotri_04 = New BarButtonItem()
        Me.Bar_tscd = New BarSubItem()
        Me.Bar_tscd_01 = New BarButtonItem()
        Me.Bar_tscd_02 = New BarButtonItem()
        Me.Bar_tscd_03 = New BarButtonItem()
        Me.Bar_tscd_04 = New BarButtonItem()
        Me.Bar_tscd_05 = New BarButtonItem()
        Me.Bar_tscd_06 = New BarButtonItem()
        Me.Bar_cpcpb = New BarSubItem()
        Me.Bar_cpcpb_01 = New BarButtonItem()
        Me.Bar_cpcpb_02 = New BarButtonItem()
        Me.Bar_cpcpb_03 = New BarButtonItem()
        Me.Bar_cpcpb_04 = New BarButtonItem()
        Me.Bar_cpcpb_05 = New BarButtonItem()
        Me.Bar_luong_tv = New BarSubItem()
        Me.Bar_luong_tv_01 = New BarButtonItem()
        Me.Bar_luong_tv_02 = New BarButtonItem()
        Me.Bar_luong_tv_03 = New BarButtonItem()
        Me.Bar_luong_tv_04 = New BarButtonItem()
        Me.Bar_luong_tv_05 = New BarButtonItem()
        Me.Bar_luong_vp = New BarSubItem()
        Me.BarButtonItem124 = New BarButtonItem()
        Me.BarButtonItem125 = New BarButtonItem()
        Me.BarButtonItem132 = New BarButtonItem()
        Me.BarButtonItem133 = New BarButtonItem()
        Me.BarButtonItem134 = New BarButtonItem()
        Me.BarButtonItem135 = New BarButtonItem()
        Me.BarButtonItem141 = New BarButtonItem()
        Me.Bar_BCTC_07 = New BarSubItem()
        Me.Bar_BCTC_08 = New BarSubItem()
        Me.BarSubItem26 = New BarSubItem()
        Me.Bar_xlct_01 = New BarSubItem()
        Me.Bar_xlct_02 = New BarSubItem()
        Me.Bar_xlct_04 = New BarSubItem()
        Me.BarLinkContainerItem1 = New BarLinkContainerItem()
        Me.BarButtonItem147 = New BarButtonItem()
        Me.BarButtonItem148 = New BarButtonItem()
        Me.BarButtonItem149 = New BarButtonItem()
        Me.Bar_baotri_05 = New BarButtonItem()
        Me.Bar_xlct_01_01 = New BarButtonItem()
        Me.Bar_xlct_06_03 = New BarButtonItem()
        Me.Bar_baotri_06 = New BarButtonItem()
        Me.Bar_xlct_02_01 = New BarButtonItem()
        Me.Bar_xlct_02_02 = New BarButtonItem()
        Me.Bar_xlct_02_03 = New BarButtonItem()
        Me.Bar_xlct_02_04 = New BarButtonItem()
        Me.Bar_xlct_02_05 = New BarButtonItem()
        Me.Bar_xlct_03 = New BarSubItem()
        Me.Bar_xlct_03_01 = New BarButtonItem()
        Me.Bar_xlct_03_02 = New BarButtonItem()
        Me.Bar_xlct_03_03 = New BarButtonItem()
        Me.Bar_xlct_03_04 = New BarButtonItem()
        Me.Bar_xlct_03_05 = New BarButtonItem()
        Me.Bar_xlct_04_01 = New BarButtonItem()
        Me.Bar_xlct_04_02 = New BarButtonItem()
        Me.Bar_xlct_04_03 = New BarButtonItem()
        Me.Bar_xlct_05 = New BarSubItem()
        Me.Bar_xlct_05_01 = New BarButtonItem()
        Me.Bar_xlct_05_02 = New BarButtonItem()
        Me.Bar_xlct_05_03 = New BarButtonItem()
        Me.Bar_xlct_05_04 = New BarButtonItem()
        Me.Bar_xlct_05_05 = New BarButtonItem()
        Me.Bar_xlct_05_06 = New BarButtonItem()
        Me.Bar_xlct_05_07 = New BarButtonItem()
        Me.Bar_xlct_06 = New BarSubItem()
        Me.Bar_xlct_06_01 = New BarButtonItem()
        Me.Bar_xlct_06_02 = New BarButtonItem()
        Me.BarButtonItem159 = New BarButtonItem()
        Me.BarButtonItem160 = New BarButtonItem()
        Me.BarButtonItem169 = New BarButtonItem()
        Me.Bar_xlct_02_06 = New BarButtonItem()
        Me.Bar_congcu_01_01 = New BarButtonItem()
        Me.Bar_congcu_01_02 = New BarButtonItem()
        Me.Bar_congcu_khac_01 = New BarButtonItem()
        Me.Bar_congcu_khac_04 = New BarButtonItem()
        Me.Bar_congcu_01_08 = New BarButtonItem()
        Me.Bar_congcu_khac_11 = New BarButtonItem()
        Me.Bar_congcu_khac_05 = New BarButtonItem()
        Me.Bar_congcu_khac_06 = New BarButtonItem()
        Me.Bar_congcu_khac_07 = New BarButtonItem()
        Me.BarToolbarsListItem1 = New BarToolbarsListItem()
        Me.BarListItem1 = New BarListItem()
        Me.Bar_tool_database = New BarSubItem()
        Me.Bar_congcu_01_03 = New BarButtonItem()
        Me.Bar_congcu_01_04 = New BarButtonItem()
        Me.Bar_congcu_01_06 = New BarButtonItem()
        Me.Bar_congcu_01_07 = New BarButtonItem()
        Me.Bar_congcu_01_05 = New BarButtonItem()
        Me.Bar_congcu_01_09 = New BarButtonItem()
        Me.Bar_congcu_khac = New BarSubItem()
        Me.Bar_congcu_khac_10 = New BarButtonItem()
        Me.Bar_congcu_khac_02 = New BarButtonItem()
        Me.Bar_congcu_khac_03 = New BarButtonItem()
        Me.Bar_congcu_khac_08 = New BarButtonItem()
        Me.Bar_xlct_01_02 = New BarButtonItem()
        Me.BarButtonItem194 = New BarButtonItem()
        Me.Bar_phanquyen_01 = New BarButtonItem()
        Me.Bar_phanquyen_02 = New BarButtonItem()
        Me.Bar_phanquyen_03 = New BarButtonItem()
        Me.Bar_phanquyen_04 = New BarButtonItem()
        Me.Bar_phanquyen_05 = New BarButtonItem()
        Me.Bar_phanquyen_06 = New BarButtonItem()
        Me.Bar_phanquyen_07 = New BarButtonItem()
        Me.Bar_phanquyen_09 = New BarButtonItem()
        Me.Bar_phanquyen_10 = New BarButtonItem()
        Me.BarButtonItem210 = New BarButtonItem()
        Me.Bar_So_ktdmkho = New BarSubItem()
        Me.Bar_so_ktdmlo = New BarSubItem()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Bar_Cfg = New BarSubItem()
        Me.Bar_Cfg_01 = New BarButtonItem()
        Me.Bar_Cfg_02 = New BarButtonItem()
        Me.Bar_Cfg_03 = New BarButtonItem()
        Me.BarButtonItem1 = New BarButtonItem()
        Me.Bar_luong_vp_01 = New BarLargeButtonItem()
        Me.Bar_luong_vp_02 = New BarLargeButtonItem()
        Me.Bar_luong_vp_03 = New BarLargeButtonItem()
        Me.Bar_luong_vp_04 = New BarLargeButtonItem()
        Me.Bar_luong_vp_05 = New BarLargeButtonItem()
        Me.Bar_luong_vp_06 = New BarLargeButtonItem()
        Me.Bar_luong_vp_07 = New BarLargeButtonItem()
        Me.Bar_luong_vp_08 = New BarLargeButtonItem()
        Me.Bar_BaoCaoLuong = New BarSubItem()
        Me.Bar_BaoCaoLuong_01 = New BarLargeButtonItem()
        Me.Bar_BaoCaoLuong_02 = New BarLargeButtonItem()
        Me.Bar_BaoCaoLuong_03 = New BarLargeButtonItem()
        Me.Bar_BaoCaoLuong_04 = New BarLargeButtonItem()
        Me.Bar_luong_vp_09 = New BarLargeButtonItem()
        Me.Bar_luong_vp_10 = New BarLargeButtonItem()
        Me.Bar_luong_vp_11 = New BarLargeButtonItem()
        Me.Bar_luong_vp_12 = New BarLargeButtonItem()
        Me.Bar_Luong_khac = New BarSubItem()
        Me.Bar_Luong_khac_01 = New BarLargeButtonItem()
        Me.Bar_Luong_khac_02 = New BarLargeButtonItem()
        Me.Bar_Luong_khac_03 = New BarLargeButtonItem()
        Me.Bar_Luong_khac_04 = New BarLargeButtonItem()
        Me.Bar_Luong_khac_05 = New BarLargeButtonItem()
        Me.BarLargeButtonItem2 = New BarLargeButtonItem()
        Me.BarLargeButtonItem3 = New BarLargeButtonItem()
        Me.Bar_xlct_03_06 = New BarLargeButtonItem()
        Me.Bar_xlct_03_07 = New BarLargeButtonItem()
        Me.Bar_xlct_03_08 = New BarLargeButtonItem()
        Me.Bar_xlct_03_09 = New BarLargeButtonItem()
        Me.Bar_xlct_03_10 = New BarLargeButtonItem()
        Me.Bar_xlct_03_11 = New BarLargeButtonItem()
        Me.Bar_xlct_03_12 = New BarLargeButtonItem()
        Me.Bar_xlct_03_13 = New BarLargeButtonItem()
        Me.Bar_xlct_03_14 = New BarLargeButtonItem()
        Me.Bar_phanquyen_11 = New BarLargeButtonItem()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ulv_DanhMuc = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ulv_SoKeToan = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.ulv_SoCongNo = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.ulvSoHangTonKho = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.ulv_XuLyCuoiThang = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.Bar_CongCu_ThoatExcel = New BarLargeButtonItem()
        Me.Bar_CongCu_MoTeamViewer = New BarLargeButtonItem()
        Me.Bar_CongCu_ChonExcel = New BarLargeButtonItem()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.UltraGroupBox1.SuspendLayout()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New Bar() {Me.Bar1, Me.Bar2, Me.Bar3})
        Me.BarManager1.Controller = Me.BarAndDockingController1
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.AddItems(New BarItem() {Me.BarLargeButtonItem1, Me.Bar_CongCu_MoTeamViewer, Me.Bar_CongCu_ChonExcel, Me.Bar_CongCu_ThoatExcel})
        Me.Bar1.Text = "Công cụ"
        Me.BarLargeButtonItem1.Caption = "Thoát"
        Me.Bar_CongCu_MoTeamViewer.Caption = "Hỗ trợ từ xa (TeamViewer)"
        Me.Bar_CongCu_ChonExcel.Caption = "Chọn chương trình Excel"
        Me.Bar_CongCu_ThoatExcel.Caption = "Đóng Excel"
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.AddItems(New BarItem() {Me.Bar_HeThongDanhMuc, Me.Bar_NhapPs, Me.Bar_SoSach, Me.Bar_BCTC, Me.Bar_Thue, Me.Bar_luong_tscd, Me.Bar_xlct, Me.Bar_phanquyen, Me.Bar_BaoTriHeThong, Me.Bar_CongCuTienIch, Me.Bar_Help})
        Me.Bar2.Text = "Thực đơn chính"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.DockStyle = BarDockStyle.Bottom
        Me.Bar3.Text = "Trạng thái"
        '
        'Bar_HeThongDanhMuc
        '
        Me.Bar_HeThongDanhMuc.Caption = "Danh mục"
        Me.Bar_HeThongDanhMuc.AddItems(New BarItem() {Me.Bar_dm_chung, Me.Bar_dm_cn, Me.Bar_dm_hh, Me.Bar_dm_cp})
        '
        'Bar_dm_chung
        '
        Me.Bar_dm_chung.Caption = "Danh mục chung"
        Me.Bar_dm_chung.AddItems(New BarItem() {Me.Bar_dm_chung_01, Me.Bar_dm_chung_02, Me.Bar_dm_chung_03, Me.Bar_dm_chung_04, Me.Bar_dm_chung_05, Me.Bar_dm_chung_06, Me.Bar_dm_chung_07, Me.Bar_dm_chung_08})
        Me.Bar_dm_chung_01.Caption = "Danh mục tài khoản"
        Me.Bar_dm_chung_02.Caption = "Danh mục tài khoản ngân hàng"
        Me.Bar_dm_chung_03.Caption = "Danh mục hợp đồng"
        Me.Bar_dm_chung_04.Caption = "Danh mục nhóm hợp đồng và bảng giá"
        Me.Bar_dm_chung_05.Caption = "Danh mục lệnh sản xuất"
        Me.Bar_dm_chung_06.Caption = "Danh mục bảo hành"
        Me.Bar_dm_chung_07.Caption = "Danh mục khoản giảm trừ"
        Me.Bar_dm_chung_08.Caption = "Danh mục diễn giải"
        '
        'Bar_dm_cn
        '
        Me.Bar_dm_cn.Caption = "Danh mục công nợ"
        Me.Bar_dm_cn.AddItems(New BarItem() {Me.Bar_dm_cn_01, Me.Bar_dm_cn_02, Me.Bar_dm_cn_03, Me.Bar_dm_cn_04, Me.Bar_dm_cn_05, Me.Bar_dm_cn_06})
        Me.Bar_dm_cn_01.Caption = "Danh mục đối tượng công nợ"
        Me.Bar_dm_cn_02.Caption = "Danh mục đối tượng giá thành"
        Me.Bar_dm_cn_03.Caption = "Số dư công nợ đầu kỳ"
        Me.Bar_dm_cn_04.Caption = "Đối chiếu công nợ"
        Me.Bar_dm_cn_05.Caption = "Danh mục hóa đơn"
        Me.Bar_dm_cn_06.Caption = "Danh mục đơn hàng bán"
        '
        'Bar_dm_hh
        '
        Me.Bar_dm_hh.Caption = "Danh mục hàng hóa"
        Me.Bar_dm_hh.AddItems(New BarItem() {Me.Bar_dm_hh_01, Me.Bar_dm_hh_02, Me.Bar_dm_hh_03, Me.Bar_dm_hh_04})
        Me.Bar_dm_hh_01.Caption = "Danh mục vật tư hàng hóa"
        Me.Bar_dm_hh_02.Caption = "Danh mục nhóm hàng"
        Me.Bar_dm_hh_03.Caption = "Danh mục kho"
        Me.Bar_dm_hh_04.Caption = "Danh mục đơn vị tính quy đổi"
        '
        'Bar_dm_cp
        '
        Me.Bar_dm_cp.Caption = "Danh mục chi phí"
        Me.Bar_dm_cp.AddItems(New BarItem() {Me.Bar_dm_cp_01, Me.Bar_dm_cp_02, Me.Bar_dm_cp_03})
        Me.Bar_dm_cp_01.Caption = "Danh mục khoản mục chi phí"
        Me.Bar_dm_cp_02.Caption = "Danh mục tỷ lệ yếu tố chi phí"
        Me.Bar_dm_cp_03.Caption = "Danh mục định mức vật tư"
        '
        'Bar_NhapPs
        '
        Me.Bar_NhapPs.Caption = "Nhập phát sinh"
        Me.Bar_NhapPs.AddItems(New BarItem() {Me.Bar_NhapPs_01, Me.Bar_NhapPs_02, Me.Bar_NhapPs_03, Me.Bar_NhapPs_04, Me.Bar_NhapPs_05, Me.Bar_Nhap_PT_HD, Me.Bar_Nhap_PC})
        Me.Bar_NhapPs_01.Caption = "Nhập chứng từ kế toán"
        Me.Bar_NhapPs_02.Caption = "Nhập hóa đơn mua bán"
        Me.Bar_NhapPs_03.Caption = "Nhập chứng từ hàng trả lại"
        Me.Bar_NhapPs_04.Caption = "Nhập bút toán tổng hợp"
        Me.Bar_NhapPs_05.Caption = "Nhập chứng từ chiết khấu"
        Me.Bar_Nhap_PT_HD.Caption = "Phiếu thu theo hóa đơn"
        Me.Bar_Nhap_PC.Caption = "Phiếu chi"
        '
        'Bar_SoSach
        '
        Me.Bar_SoSach.Caption = "Sổ sách"
        Me.Bar_SoSach.AddItems(New BarItem() {Me.Bar_Soketoan, Me.BarSubItem7, Me.Bar_So_ktdm, Me.Bar_So_ktdmkho, Me.Bar_so_ktdmlo, Me.Bar_So_ktcn, Me.So_ktcn_ct, Me.So_kthoadon, Me.Bar_So_kthd, Me.Bar_soptdt, Me.Bar_Soptcp, Me.Bar_so_ktgtct})
        '
        'Bar_Soketoan
        '
        Me.Bar_Soketoan.Caption = "Sổ kế toán"
        Me.Bar_Soketoan.AddItems(New BarItem() {Me.Bar_Soketoan_01, Me.Bar_Soketoan_02, Me.Bar_Soketoan_03, Me.Bar_Soketoan_04, Me.Bar_Soketoan_05, Me.Bar_Soketoan_06, Me.Bar_Soketoan_07, Me.Bar_Soketoan_08, Me.Bar_Soketoan_09, Me.Bar_Soketoan_10, Me.Bar_Soketoan_11, Me.Bar_Soketoan_12, Me.Bar_Soketoan_13, Me.Bar_Soketoan_14, Me.Bar_Soketoan_15, Me.BarStaticItem1, Me.BarButtonItem39, Me.BarButtonItem40, Me.BarButtonItem41, Me.BarButtonItem42, Me.BarButtonItem43, Me.BarButtonItem44, Me.BarButtonItem45, Me.BarButtonItem46, Me.BarButtonItem47, Me.BarButtonItem48})
        Me.Bar_Soketoan_01.Caption = "Sổ nhật ký chung"
        Me.Bar_Soketoan_02.Caption = "Sổ cái tài khoản"
        Me.Bar_Soketoan_03.Caption = "Sổ chi tiết tài khoản"
        Me.Bar_Soketoan_04.Caption = "Sổ chi tiết công nợ theo đối tượng"
        Me.Bar_Soketoan_05.Caption = "Sổ chi tiết theo hợp đồng"
        Me.Bar_Soketoan_06.Caption = "Sổ tổng hợp vật tư hàng hóa"
        Me.Bar_Soketoan_07.Caption = "Bảng cân đối phát sinh tài khoản"
        Me.Bar_Soketoan_08.Caption = "Sổ chi tiết theo tài khoản đối ứng"
        Me.Bar_Soketoan_09.Caption = "Sổ chi tiết vật tư theo tài khoản"
        Me.Bar_Soketoan_10.Caption = "In danh mục tài khoản"
        Me.Bar_Soketoan_11.Caption = "Tra cứu số dư tài khoản"
        Me.Bar_Soketoan_12.Caption = "Sổ nhật ký tổng hợp theo ngày"
        Me.Bar_Soketoan_13.Caption = "Sổ kết chuyển"
        Me.Bar_Soketoan_14.Caption = "Lập sổ kế toán"
        Me.Bar_Soketoan_15.Caption = "Bảng kê chứng từ"
        Me.BarStaticItem1.Caption = "Sổ kế toán chi tiết"
        Me.BarButtonItem39.Caption = "Sổ kế toán theo khoảng ngày"
        Me.BarButtonItem40.Caption = "Sổ tổng hợp tài khoản"
        Me.BarButtonItem41.Caption = "Sổ chi tiết vật tư"
        Me.BarButtonItem42.Caption = "Bảng tổng hợp nhập xuất tồn"
        Me.BarButtonItem43.Caption = "Sổ kế toán song ngữ"
        Me.BarButtonItem44.Caption = "Sổ kế toán theo mẫu"
        Me.BarButtonItem45.Caption = "Sổ kế toán theo tùy chọn"
        Me.BarButtonItem46.Caption = "Sổ chi tiết tài khoản theo khoảng"
        Me.BarButtonItem47.Caption = "Sổ kế toán theo màu và ngôn ngữ"
        Me.BarButtonItem48.Caption = "Sổ kế toán theo mã tài khoản"
        '
        'BarSubItem7
        '
        Me.BarSubItem7.Caption = "Sổ kế toán khác"
        Me.BarSubItem7.AddItems(New BarItem() {Me.BarButtonItem15, Me.BarButtonItem16})
        Me.BarButtonItem15.Caption = "Sổ quản lý hạn mức tự chi"
        Me.BarButtonItem16.Caption = "Xuất sổ cái ra Excel"
        '
        'Bar_So_ktdm
        '
        Me.Bar_So_ktdm.Caption = "Sổ vật tư hàng hóa"
        Me.Bar_So_ktdm.AddItems(New BarItem() {Me.BarStaticItem3, Me.Bar_So_ktdm_01, Me.Bar_So_ktdm_02, Me.Bar_So_ktdm_03, Me.Bar_So_ktdm_04, Me.Bar_So_ktdm_05})
        Me.BarStaticItem3.Caption = "Sổ kế toán danh mục"
        Me.Bar_So_ktdm_01.Caption = "Thẻ kho"
        Me.Bar_So_ktdm_02.Caption = "Bảng tổng hợp nhập xuất tồn"
        Me.Bar_So_ktdm_03.Caption = "Sổ chi tiết vật tư hàng hóa"
        Me.Bar_So_ktdm_04.Caption = "Bảng kê xuất kho"
        Me.Bar_So_ktdm_05.Caption = "Sổ hàng hóa theo kho và khách hàng"
        '
        'Bar_So_ktdmkho
        '
        Me.Bar_So_ktdmkho.Caption = "Sổ kho"
        Me.Bar_So_ktdmkho.AddItems(New BarItem() {Me.BarStaticItem4, Me.Bar_so_ktdmkho_01, Me.Bar_so_ktdmkho_02})
        Me.BarStaticItem4.Caption = "Sổ kế toán kho"
        Me.Bar_so_ktdmkho_01.Caption = "Kiểm kê kho"
        Me.Bar_so_ktdmkho_02.Caption = "Xuất kho theo lô"
        '
        'Bar_so_ktdmlo
        '
        Me.Bar_so_ktdmlo.Caption = "Sổ lô hàng"
        Me.Bar_so_ktdmlo.AddItems(New BarItem() {Me.BarStaticItem5, Me.Bar_so_ktdmlo_01, Me.Bar_so_ktdmlo_02, Me.Bar_so_ktdmlo_03, Me.Bar_so_ktdmlo_04})
        Me.BarStaticItem5.Caption = "Sổ kế toán lô hàng"
        Me.Bar_so_ktdmlo_01.Caption = "Sổ chi tiết lô hàng"
        Me.Bar_so_ktdmlo_02.Caption = "Nhập lô hàng"
        Me.Bar_so_ktdmlo_03.Caption = "Danh sách lô hàng"
        Me.Bar_so_ktdmlo_04.Caption = "Báo cáo xuất phụ tùng"
        '
        'Bar_So_ktcn
        '
        Me.Bar_So_ktcn.Caption = "Sổ công nợ"
        Me.Bar_So_ktcn.AddItems(New BarItem() {Me.Bar_SoCongNo_dt_01, Me.Bar_SoCongNo_dt_02, Me.Bar_SoCongNo_dt_03, Me.Bar_SoCongNo_dt_04, Me.Bar_SoCongNo_dt_05, Me.Bar_SoCongNo_dt_06, Me.Bar_SoCongNo_dt_07, Me.Bar_SoCongNo_dt_08, Me.Bar_SoCongNo_dt_09, Me.BarButtonItem76, Me.BarButtonItem78, Me.BarButtonItem79})
        Me.Bar_SoCongNo_dt_01.Caption = "Sổ chi tiết công nợ"
        Me.Bar_SoCongNo_dt_02.Caption = "Bảng tổng hợp công nợ"
        Me.Bar_SoCongNo_dt_03.Caption = "Sổ công nợ theo khách hàng"
        Me.Bar_SoCongNo_dt_04.Caption = "Số dư công nợ theo đối tượng"
        Me.Bar_SoCongNo_dt_05.Caption = "Sổ đối chiếu công nợ"
        Me.Bar_SoCongNo_dt_06.Caption = "Sổ công nợ theo hợp đồng"
        Me.Bar_SoCongNo_dt_07.Caption = "Bảng kê công nợ theo nhóm"
        Me.Bar_SoCongNo_dt_08.Caption = "Sổ công nợ ngoại tệ"
        Me.Bar_SoCongNo_dt_09.Caption = "Sổ công nợ theo tháng"
        Me.BarButtonItem76.Caption = "Sổ công nợ theo tài khoản"
        Me.BarButtonItem78.Caption = "Sổ công nợ theo đối tượng"
        Me.BarButtonItem79.Caption = "Số dư công nợ xuất Excel"
        '
        'So_ktcn_ct
        '
        Me.So_ktcn_ct.Caption = "Sổ công nợ chứng từ"
        Me.So_ktcn_ct.AddItems(New BarItem() {Me.So_ktcn_ct_01, Me.So_ktcn_ct_02, Me.So_ktcn_ct_03, Me.So_ktcn_ct_04})
        Me.So_ktcn_ct_01.Caption = "Bảng kê chứng từ công nợ"
        Me.So_ktcn_ct_02.Caption = "Bảng kê phiếu thu, phiếu chi"
        Me.So_ktcn_ct_03.Caption = "Sổ theo số chứng từ"
        Me.So_ktcn_ct_04.Caption = "Sổ chứng từ theo mẫu"
        '
        'So_kthoadon
        '
        Me.So_kthoadon.Caption = "Sổ hóa đơn"
        Me.So_kthoadon.AddItems(New BarItem() {Me.So_kthoadon_01, Me.So_kthoadon_02, Me.So_kthoadon_03, Me.So_kthoadon_04})
        Me.So_kthoadon_01.Caption = "Bảng kê hóa đơn"
        Me.So_kthoadon_02.Caption = "Bảng kê hóa đơn theo chứng từ"
        Me.So_kthoadon_03.Caption = "Hạch toán hóa đơn"
        Me.So_kthoadon_04.Caption = "Tính chiết khấu, thuế hóa đơn"
        '
        'Bar_So_kthd
        '
        Me.Bar_So_kthd.Caption = "Sổ hợp đồng"
        Me.Bar_So_kthd.AddItems(New BarItem() {Me.Bar_So_kthd_01, Me.Bar_So_kthd_02, Me.Bar_So_kthd_03, Me.Bar_So_kthd_04, Me.Bar_So_kthd_05, Me.Bar_So_kthd_06, Me.Bar_So_kthd_07})
        Me.Bar_So_kthd_01.Caption = "Sổ kế toán hợp đồng"
        Me.Bar_So_kthd_02.Caption = "Bảng kê doanh thu theo hợp đồng"
        Me.Bar_So_kthd_03.Caption = "Báo cáo doanh thu"
        Me.Bar_So_kthd_04.Caption = "Báo cáo bán hàng"
        Me.Bar_So_kthd_05.Caption = "Báo cáo bán hàng theo tài khoản"
        Me.Bar_So_kthd_06.Caption = "Báo cáo bán hàng theo hợp đồng"
        Me.Bar_So_kthd_07.Caption = "Sổ chi tiết hợp đồng"
        '
        'Bar_soptdt
        '
        Me.Bar_soptdt.Caption = "Sổ phân tích doanh thu"
        Me.Bar_soptdt.AddItems(New BarItem() {Me.Bar_soptdt_01, Me.Bar_soptdt_02, Me.Bar_soptdt_03, Me.Bar_soptdt_04, Me.Bar_soptdt_05, Me.Bar_soptdt_06, Me.Bar_soptdt_07, Me.Bar_soptdt_08, Me.Bar_soptdt_09, Me.Bar_soptdt_10, Me.Bar_soptdt_11, Me.Bar_soptdt_12, Me.Bar_soptdt_14, Me.BarButtonItem80})
        Me.Bar_soptdt_01.Caption = "Phân tích doanh thu theo tháng"
        Me.Bar_soptdt_02.Caption = "Phân tích doanh thu theo kỳ"
        Me.Bar_soptdt_03.Caption = "Doanh thu hoạt động tài chính"
        Me.Bar_soptdt_04.Caption = "Doanh thu theo danh mục"
        Me.Bar_soptdt_05.Caption = "Doanh thu chi tiết xuất Excel"
        Me.Bar_soptdt_06.Caption = "Doanh thu theo khoảng tháng"
        Me.Bar_soptdt_07.Caption = "Báo cáo tổng hợp cuối tháng"
        Me.Bar_soptdt_08.Caption = "Báo cáo theo mẫu Excel"
        Me.Bar_soptdt_09.Caption = "Xuất doanh thu ra Excel"
        Me.Bar_soptdt_10.Caption = "Xuất doanh thu theo năm"
        Me.Bar_soptdt_11.Caption = "Báo cáo doanh thu theo số chứng từ"
        Me.Bar_soptdt_12.Caption = "Báo cáo doanh thu theo chứng từ"
        Me.Bar_soptdt_14.Caption = "Tổng hợp chứng từ doanh thu"
        Me.BarButtonItem80.Caption = "Bảng kê hóa đơn bán hàng"
        '
        'Bar_Soptcp
        '
        Me.Bar_Soptcp.Caption = "Sổ phân tích chi phí"
        Me.Bar_Soptcp.AddItems(New BarItem() {Me.Bar_Soptcp_01, Me.Bar_Soptcp_02, Me.Bar_Soptcp_03, Me.Bar_Soptcp_04, Me.Bar_Soptcp_05, Me.Bar_Soptcp_06, Me.Bar_Soptcp_07, Me.Bar_Soptcp_08})
        Me.Bar_Soptcp_01.Caption = "Tổng hợp chi phí"
        Me.Bar_Soptcp_02.Caption = "Sổ chi phí theo khoản mục"
        Me.Bar_Soptcp_03.Caption = "Báo cáo chi phí"
        Me.Bar_Soptcp_04.Caption = "Sổ chi phí theo danh sách tài khoản"
        Me.Bar_Soptcp_05.Caption = "Sổ chi phí theo tài khoản"
        Me.Bar_Soptcp_06.Caption = "Sổ chi phí từ tệp Access"
        Me.Bar_Soptcp_07.Caption = "Sổ chi phí theo mẫu"
        Me.Bar_Soptcp_08.Caption = "Bảng kê chi phí theo kỳ"
        '
        'Bar_so_ktgtct
        '
        Me.Bar_so_ktgtct.Caption = "Sổ giá thành công trình"
        Me.Bar_so_ktgtct.AddItems(New BarItem() {Me.Bar_so_ktgtct_01, Me.Bar_so_ktgtct_02, Me.Bar_so_ktgtct_03, Me.Bar_so_ktgtct_04, Me.Bar_so_ktgtct_05, Me.Bar_so_ktgtct_06, Me.Bar_so_ktgtct_07, Me.Bar_so_ktgtct_08, Me.Bar_so_ktgtct_09, Me.Bar_so_ktgtct_10})
        Me.Bar_so_ktgtct_01.Caption = "Tập hợp chi phí giá thành"
        Me.Bar_so_ktgtct_02.Caption = "Phân bổ chi phí giá thành"
        Me.Bar_so_ktgtct_03.Caption = "Nhập chi phí giá thành"
        Me.Bar_so_ktgtct_04.Caption = "Phân bổ chi phí theo công trình"
        Me.Bar_so_ktgtct_05.Caption = "Dở dang cuối kỳ"
        Me.Bar_so_ktgtct_06.Caption = "Tính giá thành dở dang"
        Me.Bar_so_ktgtct_07.Caption = "Danh sách giá thành công trình"
        Me.Bar_so_ktgtct_08.Caption = "Dở dang đầu kỳ theo đối tượng"
        Me.Bar_so_ktgtct_09.Caption = "Định mức nguyên liệu thành phẩm"
        Me.Bar_so_ktgtct_10.Caption = "Định mức vật tư theo sản phẩm"
        '
        'Bar_BCTC
        '
        Me.Bar_BCTC.Caption = "Báo cáo"
        Me.Bar_BCTC.AddItems(New BarItem() {Me.Bar_BCTC_01, Me.Bar_BCTC_02, Me.Bar_BCTC_03, Me.Bar_BCTC_04, Me.Bar_BCTC_05, Me.Bar_BCTC_06, Me.Bar_BCTC_07, Me.Bar_BCTC_08})
        Me.Bar_BCTC_01.Caption = "Lập báo cáo tài chính"
        Me.Bar_BCTC_02.Caption = "Bảng cân đối số phát sinh"
        Me.Bar_BCTC_03.Caption = "Báo cáo kết quả kinh doanh"
        Me.Bar_BCTC_04.Caption = "Báo cáo lưu chuyển tiền tệ"
        Me.Bar_BCTC_05.Caption = "Thuyết minh báo cáo tài chính"
        Me.Bar_BCTC_06.Caption = "Kiểm tra số liệu sổ sách"
        '
        'Bar_BCTC_07
        '
        Me.Bar_BCTC_07.Caption = "Báo cáo quản trị"
        Me.Bar_BCTC_07.AddItems(New BarItem() {Me.Bar_BCTC_07_01, Me.Bar_BCTC_07_02, Me.Bar_BCTC_07_03, Me.Bar_BCTC_07_04, Me.Bar_BCTC_07_05, Me.Bar_BCTC_07_06})
        Me.Bar_BCTC_07_01.Caption = "Báo cáo theo nhóm đối tượng"
        Me.Bar_BCTC_07_02.Caption = "Báo cáo lương tổng hợp"
        Me.Bar_BCTC_07_03.Caption = "Báo cáo chi phí sản xuất"
        Me.Bar_BCTC_07_04.Caption = "Báo cáo giá thành sản phẩm"
        Me.Bar_BCTC_07_05.Caption = "Báo cáo hàng tồn kho"
        Me.Bar_BCTC_07_06.Caption = "Báo cáo công nợ quá hạn"
        '
        'Bar_BCTC_08
        '
        Me.Bar_BCTC_08.Caption = "Báo cáo khác"
        Me.Bar_BCTC_08.AddItems(New BarItem() {Me.Bar_BCTC_08_01, Me.Bar_BCTC_08_02, Me.Bar_BCTC_08_03})
        Me.Bar_BCTC_08_01.Caption = "Thực đơn báo cáo"
        Me.Bar_BCTC_08_02.Caption = "Cửa sổ sổ kế toán"
        Me.Bar_BCTC_08_03.Caption = "Cửa sổ sổ kế toán phân trang"
        '
        'Bar_Thue
        '
        Me.Bar_Thue.Caption = "Thuế"
        Me.Bar_Thue.AddItems(New BarItem() {Me.Bar_Thue_01, Me.Bar_Thue_02, Me.Bar_Thue_03, Me.Bar_Thue_04, Me.Bar_Thue_05, Me.Bar_Thue_06, Me.Bar_Thue_07})
        Me.Bar_Thue_01.Caption = "Tờ khai thuế GTGT"
        Me.Bar_Thue_02.Caption = "Bảng kê hóa đơn GTGT mua vào, bán ra"
        Me.Bar_Thue_03.Caption = "Báo cáo thuế theo thuế suất"
        Me.Bar_Thue_04.Caption = "In tờ khai thuế"
        Me.Bar_Thue_05.Caption = "Danh sách gửi cơ quan thuế"
        Me.Bar_Thue_06.Caption = "Tính thuế chứng từ"
        Me.Bar_Thue_07.Caption = "Tính thuế GTGT hóa đơn"
        '
        'Bar_luong_tscd
        '
        Me.Bar_luong_tscd.Caption = "Lương, tài sản"
        Me.Bar_luong_tscd.AddItems(New BarItem() {Me.Bar_tscd, Me.Bar_cpcpb, Me.Bar_luong_tv, Me.Bar_luong_vp, Me.Bar_BaoCaoLuong, Me.Bar_Luong_khac})
        '
        'Bar_tscd
        '
        Me.Bar_tscd.Caption = "Tài sản cố định"
        Me.Bar_tscd.AddItems(New BarItem() {Me.Bar_tscd_01, Me.Bar_tscd_02, Me.Bar_tscd_03, Me.Bar_tscd_04, Me.Bar_tscd_05, Me.Bar_tscd_06})
        Me.Bar_tscd_01.Caption = "Danh mục tài sản cố định"
        Me.Bar_tscd_02.Caption = "Chi tiết tài sản cố định"
        Me.Bar_tscd_03.Caption = "Thanh lý, nhượng bán tài sản"
        Me.Bar_tscd_04.Caption = "Hạch toán khấu hao"
        Me.Bar_tscd_05.Caption = "Sổ tài sản cố định"
        Me.Bar_tscd_06.Caption = "Bảng tính khấu hao"
        '
        'Bar_cpcpb
        '
        Me.Bar_cpcpb.Caption = "Chi phí chờ phân bổ"
        Me.Bar_cpcpb.AddItems(New BarItem() {Me.Bar_cpcpb_01, Me.Bar_cpcpb_02, Me.Bar_cpcpb_03, Me.Bar_cpcpb_04, Me.Bar_cpcpb_05})
        Me.Bar_cpcpb_01.Caption = "Phân bổ chi phí chờ phân bổ"
        Me.Bar_cpcpb_02.Caption = "Phân bổ chi phí 621, 622, 627"
        Me.Bar_cpcpb_03.Caption = "Tỷ lệ phân bổ theo hợp đồng"
        Me.Bar_cpcpb_04.Caption = "Sửa bút toán phân bổ"
        Me.Bar_cpcpb_05.Caption = "Phân bổ theo tài khoản"
        '
        'Bar_luong_tv
        '
        Me.Bar_luong_tv.Caption = "Lương thời vụ"
        Me.Bar_luong_tv.AddItems(New BarItem() {Me.Bar_luong_tv_01, Me.Bar_luong_tv_02, Me.Bar_luong_tv_03, Me.Bar_luong_tv_04, Me.Bar_luong_tv_05})
        Me.Bar_luong_tv_01.Caption = "Nhập lương thời vụ"
        Me.Bar_luong_tv_02.Caption = "Chi tiết lương"
        Me.Bar_luong_tv_03.Caption = "In bảng lương"
        Me.Bar_luong_tv_04.Caption = "Bảng lương theo bộ phận"
        Me.Bar_luong_tv_05.Caption = "Bảng lương theo khoảng tháng"
        '
        'Bar_luong_vp
        '
        Me.Bar_luong_vp.Caption = "Lương văn phòng"
        Me.Bar_luong_vp.AddItems(New BarItem() {Me.Bar_luong_vp_01, Me.Bar_luong_vp_02, Me.Bar_luong_vp_03, Me.Bar_luong_vp_04, Me.Bar_luong_vp_05, Me.Bar_luong_vp_06, Me.Bar_luong_vp_07, Me.Bar_luong_vp_08, Me.Bar_luong_vp_09, Me.Bar_luong_vp_10, Me.Bar_luong_vp_11, Me.Bar_luong_vp_12, Me.BarButtonItem124, Me.BarButtonItem125, Me.BarButtonItem132, Me.BarButtonItem133, Me.BarButtonItem134, Me.BarButtonItem135, Me.BarButtonItem141})
        Me.Bar_luong_vp_01.Caption = "Bảng lương tháng"
        Me.Bar_luong_vp_02.Caption = "Bảng lương theo nguồn"
        Me.Bar_luong_vp_03.Caption = "Sao chép lương tháng"
        Me.Bar_luong_vp_04.Caption = "Bảng chấm công"
        Me.Bar_luong_vp_05.Caption = "Bảng phụ cấp"
        Me.Bar_luong_vp_06.Caption = "Bảo hiểm xã hội"
        Me.Bar_luong_vp_07.Caption = "Thuế thu nhập cá nhân"
        Me.Bar_luong_vp_08.Caption = "Tạm ứng lương"
        Me.Bar_luong_vp_09.Caption = "Tiền thưởng"
        Me.Bar_luong_vp_10.Caption = "Hạch toán lương"
        Me.Bar_luong_vp_11.Caption = "Chuyển lương qua ngân hàng"
        Me.Bar_luong_vp_12.Caption = "Quyết toán lương năm"
        Me.BarButtonItem124.Caption = "Danh mục nhân viên"
        Me.BarButtonItem125.Caption = "Danh mục bộ phận"
        Me.BarButtonItem132.Caption = "Danh mục chức vụ"
        Me.BarButtonItem133.Caption = "Hệ số lương"
        Me.BarButtonItem134.Caption = "Ngày công chuẩn"
        Me.BarButtonItem135.Caption = "Mức lương tối thiểu"
        Me.BarButtonItem141.Caption = "Tỷ lệ trích bảo hiểm"
        '
        'Bar_BaoCaoLuong
        '
        Me.Bar_BaoCaoLuong.Caption = "Báo cáo lương"
        Me.Bar_BaoCaoLuong.AddItems(New BarItem() {Me.Bar_BaoCaoLuong_01, Me.Bar_BaoCaoLuong_02, Me.Bar_BaoCaoLuong_03, Me.Bar_BaoCaoLuong_04})
        Me.Bar_BaoCaoLuong_01.Caption = "Báo cáo lương tháng"
        Me.Bar_BaoCaoLuong_02.Caption = "Báo cáo bảo hiểm"
        Me.Bar_BaoCaoLuong_03.Caption = "Báo cáo thuế thu nhập cá nhân"
        Me.Bar_BaoCaoLuong_04.Caption = "Báo cáo lương năm"
        '
        'Bar_Luong_khac
        '
        Me.Bar_Luong_khac.Caption = "Lương khác"
        Me.Bar_Luong_khac.AddItems(New BarItem() {Me.Bar_Luong_khac_01, Me.Bar_Luong_khac_02, Me.Bar_Luong_khac_03, Me.Bar_Luong_khac_04, Me.Bar_Luong_khac_05})
        Me.Bar_Luong_khac_01.Caption = "Lương làm thêm giờ"
        Me.Bar_Luong_khac_02.Caption = "Lương sản phẩm"
        Me.Bar_Luong_khac_03.Caption = "Lương nghỉ phép"
        Me.Bar_Luong_khac_04.Caption = "Trợ cấp thôi việc"
        Me.Bar_Luong_khac_05.Caption = "Khoản khấu trừ khác"
        '
        'Bar_xlct
        '
        Me.Bar_xlct.Caption = "Xử lý chứng từ"
        Me.Bar_xlct.AddItems(New BarItem() {Me.Bar_xlct_01, Me.Bar_xlct_02, Me.Bar_xlct_03, Me.Bar_xlct_04, Me.Bar_xlct_05, Me.Bar_xlct_06, Me.BarButtonItem159, Me.BarButtonItem160, Me.BarButtonItem169})
        Me.BarButtonItem159.Caption = "Ghép mã vật tư"
        Me.BarButtonItem160.Caption = "Nhập sản phẩm theo hợp đồng"
        Me.BarButtonItem169.Caption = "Tồn kho sản phẩm báo giá"
        '
        'Bar_xlct_01
        '
        Me.Bar_xlct_01.Caption = "Kết chuyển, khóa sổ"
        Me.Bar_xlct_01.AddItems(New BarItem() {Me.Bar_xlct_01_01, Me.Bar_xlct_01_02})
        Me.Bar_xlct_01_01.Caption = "Kết chuyển tài khoản"
        Me.Bar_xlct_01_02.Caption = "Khóa sổ kế toán"
        '
        'Bar_xlct_02
        '
        Me.Bar_xlct_02.Caption = "Xử lý kho và sổ cái"
        Me.Bar_xlct_02.AddItems(New BarItem() {Me.Bar_xlct_02_01, Me.Bar_xlct_02_02, Me.Bar_xlct_02_03, Me.Bar_xlct_02_04, Me.Bar_xlct_02_05, Me.Bar_xlct_02_06})
        Me.Bar_xlct_02_01.Caption = "Chuyển kho, tính giá xuất"
        Me.Bar_xlct_02_02.Caption = "Xử lý kho cuối tháng"
        Me.Bar_xlct_02_03.Caption = "Xử lý sổ cái tháng"
        Me.Bar_xlct_02_04.Caption = "Xử lý số liệu theo kỳ"
        Me.Bar_xlct_02_05.Caption = "Xử lý cuối tháng"
        Me.Bar_xlct_02_06.Caption = "Xử lý sổ theo tài khoản"
        '
        'Bar_xlct_03
        '
        Me.Bar_xlct_03.Caption = "Phân bổ chi phí"
        Me.Bar_xlct_03.AddItems(New BarItem() {Me.Bar_xlct_03_01, Me.Bar_xlct_03_02, Me.Bar_xlct_03_03, Me.Bar_xlct_03_04, Me.Bar_xlct_03_05, Me.Bar_xlct_03_06, Me.Bar_xlct_03_07, Me.Bar_xlct_03_08, Me.Bar_xlct_03_09, Me.Bar_xlct_03_10, Me.Bar_xlct_03_11, Me.Bar_xlct_03_12, Me.Bar_xlct_03_13, Me.Bar_xlct_03_14})
        Me.Bar_xlct_03_01.Caption = "Phân bổ theo hệ số"
        Me.Bar_xlct_03_02.Caption = "Phân bổ chi phí 621, 622, 627 theo tài khoản"
        Me.Bar_xlct_03_03.Caption = "Phân bổ chi phí theo kỳ"
        Me.Bar_xlct_03_04.Caption = "Phân bổ chi phí theo giai đoạn"
        Me.Bar_xlct_03_05.Caption = "Phân bổ chi phí theo nhóm tài khoản"
        Me.Bar_xlct_03_06.Caption = "Phân bổ chi phí theo khoảng ngày"
        Me.Bar_xlct_03_07.Caption = "Phân bổ chi phí giữa hai tài khoản"
        Me.Bar_xlct_03_08.Caption = "Phân bổ chi phí tự động"
        Me.Bar_xlct_03_09.Caption = "Phân bổ chi phí theo báo cáo"
        Me.Bar_xlct_03_10.Caption = "Xử lý chi phí theo giai đoạn"
        Me.Bar_xlct_03_11.Caption = "Xử lý chi phí theo khoảng ngày"
        Me.Bar_xlct_03_12.Caption = "Bổ sung chứng từ phân bổ"
        Me.Bar_xlct_03_13.Caption = "Tỷ lệ phân bổ theo sản phẩm"
        Me.Bar_xlct_03_14.Caption = "Sản lượng sản phẩm"
        '
        'Bar_xlct_04
        '
        Me.Bar_xlct_04.Caption = "Xử lý hóa đơn"
        Me.Bar_xlct_04.AddItems(New BarItem() {Me.Bar_xlct_04_01, Me.Bar_xlct_04_02, Me.Bar_xlct_04_03})
        Me.Bar_xlct_04_01.Caption = "Thanh toán hóa đơn"
        Me.Bar_xlct_04_02.Caption = "Ngày đáo hạn chứng từ"
        Me.Bar_xlct_04_03.Caption = "Đảo chứng từ"
        '
        'Bar_xlct_05
        '
        Me.Bar_xlct_05.Caption = "Xử lý số liệu"
        Me.Bar_xlct_05.AddItems(New BarItem() {Me.Bar_xlct_05_01, Me.Bar_xlct_05_02, Me.Bar_xlct_05_03, Me.Bar_xlct_05_04, Me.Bar_xlct_05_05, Me.Bar_xlct_05_06, Me.Bar_xlct_05_07})
        Me.Bar_xlct_05_01.Caption = "Làm tròn số tiền"
        Me.Bar_xlct_05_02.Caption = "Sắp xếp chứng từ"
        Me.Bar_xlct_05_03.Caption = "Hạch toán lại theo tài khoản"
        Me.Bar_xlct_05_04.Caption = "Tổng hợp theo khoảng thời gian"
        Me.Bar_xlct_05_05.Caption = "Hợp nhất số liệu"
        Me.Bar_xlct_05_06.Caption = "Xử lý số liệu theo vùng"
        Me.Bar_xlct_05_07.Caption = "Phân bổ chứng từ"
        '
        'Bar_xlct_06
        '
        Me.Bar_xlct_06.Caption = "Định mức"
        Me.Bar_xlct_06.AddItems(New BarItem() {Me.Bar_xlct_06_01, Me.Bar_xlct_06_02, Me.Bar_xlct_06_03})
        Me.Bar_xlct_06_01.Caption = "Định mức sản phẩm"
        Me.Bar_xlct_06_02.Caption = "Định mức theo nhóm sản phẩm"
        Me.Bar_xlct_06_03.Caption = "Số lượng nguyên liệu"
        '
        'Bar_phanquyen
        '
        Me.Bar_phanquyen.Caption = "Phân quyền"
        Me.Bar_phanquyen.AddItems(New BarItem() {Me.Bar_phanquyen_01, Me.Bar_phanquyen_02, Me.Bar_phanquyen_03, Me.Bar_phanquyen_04, Me.Bar_phanquyen_05, Me.Bar_phanquyen_06, Me.Bar_phanquyen_07, Me.Bar_phanquyen_09, Me.Bar_phanquyen_10, Me.Bar_phanquyen_11})
        Me.Bar_phanquyen_01.Caption = "Khóa sổ theo tháng"
        Me.Bar_phanquyen_02.Caption = "Đổi mật khẩu"
        Me.Bar_phanquyen_03.Caption = "Đăng nhập người sử dụng"
        Me.Bar_phanquyen_04.Caption = "Danh sách người sử dụng"
        Me.Bar_phanquyen_05.Caption = "Phân quyền chức năng"
        Me.Bar_phanquyen_06.Caption = "Phân quyền danh mục"
        Me.Bar_phanquyen_07.Caption = "Phân quyền sổ sách"
        Me.Bar_phanquyen_09.Caption = "Phân quyền báo cáo"
        Me.Bar_phanquyen_10.Caption = "Nhật ký sử dụng"
        Me.Bar_phanquyen_11.Caption = "Sao chép quyền người sử dụng"
        '
        'Bar_BaoTriHeThong
        '
        Me.Bar_BaoTriHeThong.Caption = "Bảo trì"
        Me.Bar_BaoTriHeThong.AddItems(New BarItem() {Me.Bar_BaoTriHeThong_01, Me.Bar_BaoTriHeThong_02, Me.Bar_BaoTriHeThong_03, Me.Bar_BaoTriHeThong_04, Me.Bar_baotri, Me.Bar_tool_database, Me.Bar_Cfg})
        Me.Bar_BaoTriHeThong_01.Caption = "Bảo trì cơ sở dữ liệu"
        Me.Bar_BaoTriHeThong_02.Caption = "Sao lưu dữ liệu"
        Me.Bar_BaoTriHeThong_03.Caption = "Cập nhật cơ sở dữ liệu"
        Me.Bar_BaoTriHeThong_04.Caption = "Cập nhật nhiều cơ sở dữ liệu"
        '
        'Bar_baotri
        '
        Me.Bar_baotri.Caption = "Bảo trì dữ liệu"
        Me.Bar_baotri.AddItems(New BarItem() {Me.Bar_baotri_01, Me.Bar_baotri_02, Me.Bar_baotri_03, Me.Bar_baotri_04, Me.Bar_baotri_05, Me.Bar_baotri_06})
        Me.Bar_baotri_01.Caption = "Tạo cơ sở dữ liệu mới"
        Me.Bar_baotri_02.Caption = "Thêm cột dữ liệu"
        Me.Bar_baotri_03.Caption = "Thay thế dữ liệu bảng"
        Me.Bar_baotri_04.Caption = "Thay thế văn bản"
        Me.Bar_baotri_05.Caption = "Xóa bộ đệm"
        Me.Bar_baotri_06.Caption = "Danh sách bảng dữ liệu"
        '
        'Bar_tool_database
        '
        Me.Bar_tool_database.Caption = "Công cụ cơ sở dữ liệu"
        Me.Bar_tool_database.AddItems(New BarItem() {Me.BarButtonItem194, Me.BarButtonItem210})
        Me.BarButtonItem194.Caption = "Đăng nhập cơ sở dữ liệu"
        Me.BarButtonItem210.Caption = "Chọn máy chủ và cơ sở dữ liệu"
        '
        'Bar_Cfg
        '
        Me.Bar_Cfg.Caption = "Cấu hình"
        Me.Bar_Cfg.AddItems(New BarItem() {Me.Bar_Cfg_01, Me.Bar_Cfg_02, Me.Bar_Cfg_03, Me.BarButtonItem1})
        Me.Bar_Cfg_01.Caption = "Cấu hình kết nối máy chủ"
        Me.Bar_Cfg_02.Caption = "Chọn kỳ làm việc"
        Me.Bar_Cfg_03.Caption = "Cấu hình danh sách lưới"
        Me.BarButtonItem1.Caption = "Định dạng số và ngày"
        '
        'Bar_CongCuTienIch
        '
        Me.Bar_CongCuTienIch.Caption = "Tiện ích"
        Me.Bar_CongCuTienIch.AddItems(New BarItem() {Me.Bar_CongCu_01, Me.Bar_CongCu_02, Me.Bar_CongCu_03, Me.Bar_CongCu_04, Me.Bar_CongCu_05, Me.Bar_CongCu_06, Me.Bar_CongCu_07, Me.Bar_CongCu_08, Me.Bar_CongCu_09, Me.Bar_CongCu_10, Me.Bar_CongCu_11, Me.Bar_CongCu_12, Me.Bar_CongCu_13, Me.Bar_CongCu_14, Me.Bar_CongCu_15, Me.Bar_CongCu_16, Me.Bar_CongCu_17, Me.Bar_CongCu_18, Me.Bar_CongCu_19, Me.Bar_CongCu_20, Me.Bar_CongCu_21, Me.Bar_congcu, Me.Bar_congcu_khac, Me.BarSubItem26})
        Me.Bar_CongCu_01.Caption = "Chuyển đổi phông chữ dữ liệu"
        Me.Bar_CongCu_02.Caption = "Chuyển mã kiểu chữ"
        Me.Bar_CongCu_03.Caption = "Nhập dữ liệu từ Excel"
        Me.Bar_CongCu_04.Caption = "Nhập dữ liệu từ tệp"
        Me.Bar_CongCu_05.Caption = "Xuất dữ liệu ra tệp"
        Me.Bar_CongCu_06.Caption = "Xuất Excel theo định dạng"
        Me.Bar_CongCu_07.Caption = "Định dạng màu lưới"
        Me.Bar_CongCu_08.Caption = "Máy tính biểu thức"
        Me.Bar_CongCu_09.Caption = "Xử lý cột dữ liệu"
        Me.Bar_CongCu_10.Caption = "Nhập dữ liệu theo nguồn"
        Me.Bar_CongCu_11.Caption = "Thiết lập in"
        Me.Bar_CongCu_12.Caption = "Định dạng lưới in"
        Me.Bar_CongCu_13.Caption = "Sửa dữ liệu"
        Me.Bar_CongCu_14.Caption = "Xuất bố cục sổ"
        Me.Bar_CongCu_15.Caption = "Chọn nguồn dữ liệu"
        Me.Bar_CongCu_16.Caption = "Đánh lại số chứng từ"
        Me.Bar_CongCu_17.Caption = "Chọn cột cố định"
        Me.Bar_CongCu_18.Caption = "Gộp cột"
        Me.Bar_CongCu_19.Caption = "Lọc dữ liệu theo cột"
        Me.Bar_CongCu_20.Caption = "Tìm kiếm"
        Me.Bar_CongCu_21.Caption = "Xem dữ liệu phân trang"
        '
        'Bar_congcu
        '
        Me.Bar_congcu.Caption = "Công cụ lưới"
        Me.Bar_congcu.AddItems(New BarItem() {Me.Bar_congcu_01_01, Me.Bar_congcu_01_02, Me.Bar_congcu_01_03, Me.Bar_congcu_01_04, Me.Bar_congcu_01_05, Me.Bar_congcu_01_06, Me.Bar_congcu_01_07, Me.Bar_congcu_01_08, Me.Bar_congcu_01_09})
        Me.Bar_congcu_01_01.Caption = "Chọn cột hiển thị"
        Me.Bar_congcu_01_02.Caption = "Lọc cột"
        Me.Bar_congcu_01_03.Caption = "Sửa điều kiện lọc"
        Me.Bar_congcu_01_04.Caption = "Lọc theo vị trí"
        Me.Bar_congcu_01_05.Caption = "Xem trước bộ lọc"
        Me.Bar_congcu_01_06.Caption = "Lọc bằng bàn phím"
        Me.Bar_congcu_01_07.Caption = "Nhập điều kiện tìm"
        Me.Bar_congcu_01_08.Caption = "Danh sách cột nguồn"
        Me.Bar_congcu_01_09.Caption = "Chọn nguồn"
        '
        'Bar_congcu_khac
        '
        Me.Bar_congcu_khac.Caption = "Công cụ khác"
        Me.Bar_congcu_khac.AddItems(New BarItem() {Me.Bar_congcu_khac_01, Me.Bar_congcu_khac_02, Me.Bar_congcu_khac_03, Me.Bar_congcu_khac_04, Me.Bar_congcu_khac_05, Me.Bar_congcu_khac_06, Me.Bar_congcu_khac_07, Me.Bar_congcu_khac_08, Me.Bar_congcu_khac_10, Me.Bar_congcu_khac_11})
        Me.Bar_congcu_khac_01.Caption = "Sổ tay ghi chú"
        Me.Bar_congcu_khac_02.Caption = "Danh sách lệnh"
        Me.Bar_congcu_khac_03.Caption = "Danh sách vật tư"
        Me.Bar_congcu_khac_04.Caption = "Xem bảng dữ liệu"
        Me.Bar_congcu_khac_05.Caption = "Danh sách tra cứu"
        Me.Bar_congcu_khac_06.Caption = "Danh sách chứng từ"
        Me.Bar_congcu_khac_07.Caption = "Danh sách phiếu thu"
        Me.Bar_congcu_khac_08.Caption = "Danh sách hợp đồng"
        Me.Bar_congcu_khac_10.Caption = "Danh sách bảo hành"
        Me.Bar_congcu_khac_11.Caption = "Danh sách phiếu giao hàng"
        '
        'BarSubItem26
        '
        Me.BarSubItem26.Caption = "Kiểu giao diện"
        Me.BarSubItem26.AddItems(New BarItem() {Me.BarChonKieu_BRAVALIA, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarLinkContainerItem1})
        Me.BarChonKieu_BRAVALIA.Caption = "Giao diện bảng Bravalia"
        Me.BarButtonItem2.Caption = "Giao diện thanh duyệt"
        Me.BarButtonItem3.Caption = "Thực đơn chính"
        Me.BarButtonItem4.Caption = "Thực đơn chính (mẫu 2)"
        '
        'BarLinkContainerItem1
        '
        Me.BarLinkContainerItem1.Caption = "Thực đơn theo giai đoạn"
        Me.BarLinkContainerItem1.AddItems(New BarItem() {Me.BarButtonItem147, Me.BarButtonItem148, Me.BarButtonItem149})
        Me.BarButtonItem147.Caption = "Thực đơn điều hướng"
        Me.BarButtonItem148.Caption = "Thực đơn giai đoạn"
        Me.BarButtonItem149.Caption = "Thực đơn thẻ"
        '
        'Bar_Help
        '
        Me.Bar_Help.Caption = "Trợ giúp"
        Me.Bar_Help.AddItems(New BarItem() {Me.BarLargeButtonItem2, Me.BarLargeButtonItem3})
        Me.BarLargeButtonItem2.Caption = "Mã khách hàng"
        Me.BarLargeButtonItem3.Caption = "Thông tin khách hàng"
        '
        'BarToolbarsListItem1
        '
        Me.BarToolbarsListItem1.Caption = "Thanh công cụ"
        '
        'BarListItem1
        '
        Me.BarListItem1.Caption = "Kiểu hiển thị"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LblTenServer)
        Me.PanelControl1.Controls.Add(Me.LblTendata)
        Me.PanelControl1.Controls.Add(Me.LblTenCty)
        Me.PanelControl1.Controls.Add(Me.LblUserName)
        Me.PanelControl1.Controls.Add(Me.LblKy)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1000, 26)
        Me.PanelControl1.TabIndex = 2
        '
        'LblTenServer
        '
        Me.LblTenServer.Location = New System.Drawing.Point(8, 6)
        Me.LblTenServer.Name = "LblTenServer"
        '
        'LblTendata
        '
        Me.LblTendata.Location = New System.Drawing.Point(190, 6)
        Me.LblTendata.Name = "LblTendata"
        '
        'LblTenCty
        '
        Me.LblTenCty.Location = New System.Drawing.Point(390, 6)
        Me.LblTenCty.Name = "LblTenCty"
        '
        'LblUserName
        '
        Me.LblUserName.Location = New System.Drawing.Point(680, 6)
        Me.LblUserName.Name = "LblUserName"
        '
        'LblKy
        '
        Me.LblKy.Location = New System.Drawing.Point(880, 6)
        Me.LblKy.Name = "LblKy"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.ulv_DanhMuc)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(280, 560)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.Text = "Danh mục"
        '
        'ulv_DanhMuc
        '
        Me.ulv_DanhMuc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulv_DanhMuc.Name = "ulv_DanhMuc"
        Me.ulv_DanhMuc.View = System.Windows.Forms.View.List
        Me.ulv_DanhMuc.TabIndex = 0
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.ulv_SoKeToan)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Text = "Sổ kế toán"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.ulv_SoCongNo)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Text = "Sổ công nợ"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.ulvSoHangTonKho)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Text = "Sổ hàng tồn kho"
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.ulv_XuLyCuoiThang)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Text = "Xử lý cuối tháng"
        '
        'ulv_SoKeToan
        '
        Me.ulv_SoKeToan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulv_SoKeToan.Name = "ulv_SoKeToan"
        Me.ulv_SoKeToan.View = System.Windows.Forms.View.List
        '
        'ulv_SoCongNo
        '
        Me.ulv_SoCongNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulv_SoCongNo.Name = "ulv_SoCongNo"
        Me.ulv_SoCongNo.View = System.Windows.Forms.View.List
        '
        'ulvSoHangTonKho
        '
        Me.ulvSoHangTonKho.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulvSoHangTonKho.Name = "ulvSoHangTonKho"
        Me.ulvSoHangTonKho.View = System.Windows.Forms.View.List
        '
        'ulv_XuLyCuoiThang
        '
        Me.ulv_XuLyCuoiThang.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ulv_XuLyCuoiThang.Name = "ulv_XuLyCuoiThang"
        Me.ulv_XuLyCuoiThang.View = System.Windows.Forms.View.List
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.TabIndex = 1
        '
        'barDockControlTop .. barDockControlRight
        '
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        '
        'RibbonForm
        '
        Me.ClientSize = New System.Drawing.Size(1100, 680)
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "RibbonForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Phần mềm kế toán doanh nghiệp"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraTabControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub


    Friend WithEvents MainPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FooterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents TopBar As DevExpress.XtraBars.Bar
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents FileMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents NewDocumentButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenDocumentButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents SaveDocumentButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents SaveAsButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents PrintButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents PrintPreviewButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ExportButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusTextLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EditMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CutButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents CopyButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents PasteButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents UndoButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents RedoButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents FindButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ReplaceButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents SelectAllButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents DeleteButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ViewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ToolsMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents WindowMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents HelpMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents AboutButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ReportsMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SettingsMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ZoomInButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ZoomOutButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents FitToWindowButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ActualSizeButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents FullScreenButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ToolbarSeparatorButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ShowGridButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ShowRulerButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ShowStatusBarButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ShowToolbarButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ShowSidebarButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ThemeLightButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ThemeDarkButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents LanguageButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents HelpTopicsButton As DevExpress.XtraBars.BarLargeButtonItem
End Class
