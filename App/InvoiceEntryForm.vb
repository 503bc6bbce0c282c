''' <summary>
''' Keeps one invoice voucher of one voucher code on screen: its goods lines sit in an in-memory
''' DataTable that a BindingSource binds both to ItemGrid and to a row of per-line editors, and the
''' header sits in separate controls. Load fills the catalog combos and builds the table and its
''' bindings; it then sets the code combo, and that combo's handler starts a new voucher.
''' LoadVoucher turns Ct rows into lines, and SaveButton_Click turns lines back into Ct rows, with
''' one extra row on the tax account for each taxed line. Line_ColumnChanged recomputes a line's
''' dependent amounts after any column write, and ShowTotals pushes the focused line back into the
''' editors and sums the footer. The loading and refreshing flags stop these handlers from reacting
''' while the table or editors are being filled, and Check_Sua records edits for the prompt on
''' closing.
''' </summary>
Public NotInheritable Class InvoiceEntryForm

    Private Va_Tien_H1 As Double
    Private Va_Tien_H2 As Double
    Private Va_Tien_VIP_H1 As Double
    Private Va_Tien_VIP_H2 As Double
    Private Va_Thue_H1 As Double
    Private Va_Thue_H2 As Double
    Private Va_Thue_VIP_H1 As Double
    Private Va_Thue_VIP_H2 As Double
    Private Va_Tong_Can_Tra_H1 As Double
    Private Va_Tong_Can_Tra_H2 As Double
    Private Va_Tong_Can_Tra_VIP_H1 As Double
    Private Va_Tong_Can_Tra_VIP_H2 As Double
    Private Va_TL_CK_H1 As Double
    Private Va_TL_CK_H2 As Double
    Private Va_TL_CK_VIP_H1 As Double
    Private Va_TL_CK_VIP_H2 As Double
    Private Va_Tien_CK_H1 As Double
    Private Va_Tien_CK_H2 As Double
    Private Va_Tien_CK_VIP_H1 As Double
    Private Va_Tien_CK_VIP_H2 As Double
    Private Va_TIEN_NK_H1 As Double
    Private Va_TIEN_NK_H2 As Double
    Private Va_TIEN_NK_VIP_H1 As Double
    Private Va_TIEN_NK_VIP_H2 As Double
    Private Va_TIEN_USD_H1 As Double
    Private Va_TIEN_USD_H2 As Double
    Private Va_TIEN_USD_VIP_H1 As Double
    Private Va_TIEN_USD_VIP_H2 As Double
    Dim Va_So_Lieu_01, Va_So_Lieu_02, Va_So_Lieu_03, Va_So_Lieu_04, Va_So_Lieu_05, Va_So_Lieu_06, Va_So_Lieu_07, Va_So_Lieu_08, Va_So_Lieu_09, Va_So_Lieu_10 As Double
    Dim Va_So_Lieu_11, Va_So_Lieu_12, Va_So_Lieu_13, Va_So_Lieu_14, Va_So_Lieu_15, Va_So_Lieu_16, Va_So_Lieu_17, Va_So_Lieu_18, Va_So_Lieu_19 As Double

    Dim VaTK_CO, Va_MA_DVCQHS_CO, Va_MADV_QHNS_CO, Va_MA_CV_CO, Va_MA_KU_CO, Va_MA_HC_CO As String
    Dim VaTK_NO, Va_MA_DVCQHS_NO, Va_MADV_QHNS_NO, Va_MA_CV_NO, Va_MA_KU_NO, Va_MA_DT_NO, Va_MA_HC_NO As String
    Dim Vachinhanh, Vachinhanhkhac, VaMadt As String
    Dim Va_Chuoi_017, Va_Chuoi_018, Va_Chuoi_019, Va_Chuoi_020, Va_Chuoi_021, Va_Chuoi_022, Va_Chuoi_023, Va_Chuoi_024, Va_Chuoi_025, Va_Chuoi_026 As String
    Dim Va_Chuoi_027, Va_Chuoi_028, Va_Chuoi_029, Va_Chuoi_030, Va_Chuoi_031, Va_Chuoi_032, Va_Chuoi_033, Va_Chuoi_034, Va_Chuoi_035, Va_Chuoi_036 As String
    Dim Va_Chuoi_037, Va_Chuoi_038, Va_Chuoi_039, Va_Chuoi_040, Va_Chuoi_041, Va_Chuoi_042, Va_Chuoi_043, Va_Chuoi_044, Va_Chuoi_045, Va_Chuoi_046 As String
    Dim Va_Chuoi_047, Va_Chuoi_048, Va_Chuoi_049, Va_Chuoi_050, Va_Chuoi_051, Va_Chuoi_052, Va_Chuoi_053, Va_Chuoi_054, Va_Chuoi_055, Va_Chuoi_056 As String
    Dim Va_Chuoi_057, Va_Chuoi_058, Va_Chuoi_059, Va_Chuoi_060, Va_Chuoi_061, Va_Chuoi_062, Va_Chuoi_063, Va_Chuoi_064, Va_Chuoi_065, Va_Chuoi_066 As String
    Dim Va_Chuoi_067, Va_Chuoi_068, Va_Chuoi_069, Va_Chuoi_070, Va_Chuoi_071, Va_Chuoi_072, Va_Chuoi_073, Va_Chuoi_074, Va_Chuoi_075, Va_Chuoi_076 As String
    Dim Va_Chuoi_077, Va_Chuoi_078, Va_Chuoi_079, Va_Chuoi_080, Va_Chuoi_081, Va_Chuoi_082, Va_Chuoi_083, Va_Chuoi_084, Va_Chuoi_085, Va_Chuoi_086 As String
    Dim Va_Chuoi_087, Va_Chuoi_088, Va_Chuoi_089, Va_Chuoi_090, Va_Chuoi_091, Va_Chuoi_092, Va_Chuoi_093, Va_Chuoi_094, Va_Chuoi_095, Va_Chuoi_096 As String
    Dim Va_Chuoi_097, Va_Chuoi_098, Va_Chuoi_099, Va_Chuoi_100, Va_Chuoi_101, Va_Chuoi_102, Va_Chuoi_103, Va_Chuoi_104, Va_Chuoi_105, Va_Chuoi_106 As String
    Dim Va_Chuoi_107, Va_Chuoi_108, Va_Chuoi_109, Va_Chuoi_110, Va_Chuoi_111, Va_Chuoi_112, Va_Chuoi_113, Va_Chuoi_114, Va_Chuoi_115, Va_Chuoi_116 As String
    Dim Va_Chuoi_117, Va_Chuoi_118, Va_Chuoi_119, Va_Chuoi_120, Va_Chuoi_121, Va_Chuoi_122, Va_Chuoi_123, Va_Chuoi_124, Va_Chuoi_125, Va_Chuoi_126 As String
    Dim Va_Chuoi_127, Va_Chuoi_128, Va_Chuoi_129, Va_Chuoi_130, Va_Chuoi_131, Va_Chuoi_132 As String

    ''' <summary>
    ''' Set from the voucher date in VoucherDateEditor_ValueChanged, with the time part dropped.
    ''' </summary>
    Dim Vangay As Date
    Dim Vangay1 As Date
    Dim Check_Str As DateTime
    Dim Check_End As DateTime
    Dim Vadk As Integer
    Dim p1 As Integer
    Dim p2 As Integer
    Dim nt As Integer
    Dim VaDK1, VaDK2, VaDK3 As Integer

    ' ----------------Khai bao bien Kieu bang du lieu  ---------------
    Private dn_PS As SqlClient.SqlDataAdapter
    Private sc As SqlClient.SqlConnection
    Private Cmd As SqlClient.SqlCommandBuilder

    ' (2) -------------- Cac bang du lieu  -------------
    Dim tbVcthdon, tbMadt, tbTaikhoancp, tbLenhsx, tbMadm, tbTinhthanh, tbTypeCK, tbMaGan As DataTable
    Dim tb_THOP_2k8, tb_DVCS, tb_KenhPP, tb_Dtnhan, tb_Dtxuat, tb_Nvban, tb_matt, tb_madm, tb_maloai As DataTable
    Dim tb_makh, tb_matk, tb_taikhoancp, tb_manx, tb_doi_tac As DataTable
    Dim tb_vcthdon2k8 As DataTable
    Dim tb_Chi_nhanh As DataTable

    ' ----------------Khai bao bien dung chung  ---------------
    Dim listQrinvTaikhoanNce, listQrinvSoct, listQrinvNgayct, listQrinvNgaycti, listQrinvNgayct0 As List(Of String)
    Dim listQrinvMadtno, listQrinvMatk, listQrinvMadvcsno As List(Of String)
    Dim cmd_command As SqlClient.SqlCommand
    ''' <summary>
    ''' Of these flags only Check_Sua is read here: edits and header changes set it, NewVoucher and
    ''' LoadVoucher clear it, and FormClosing asks before closing while it is True.
    ''' </summary>
    Dim Check_Nhap, Check_Sua, Check_Xoa, Check_Them As Boolean
    Dim Check_first, Check_Clear_Data, Check_FIND_INV, Check_Preview, Check_In, Check_Save, Check_New, Check_Next, Check_Delete, Check_Nhieu_Loc_Hd, Check_Them_Nhanh, Check_Copy As Boolean
    ''' <summary>
    ''' Check_Sua_Ngay_hoa_HD_VAT is True once the invoice date has been left different from the
    ''' voucher date; while it is True, the invoice date no longer follows the voucher date.
    ''' </summary>
    Dim Check_Sua_Ngay_hoa_HD_VAT, Check_Thay_Doi_PTTT, Check_Thay_Doi_Thue_Suat, Check_Thay_Doi_Khach_Hang, check_Khai_bao_SO_DU As Boolean
    Dim VaDK_NGTE, CheckNhaphang, UntXPhaitrave_IMEI As Boolean
    Dim Check_Co_25, Check_Co_26, Check_Co_27, Check_Co_28, Check_Co_29, Check_Co_30, Check_Co_31, Check_Co_32, Check_Co_33, Check_Co_34, Check_Co_35, Check_Co_36 As Boolean
    Dim SC_code_HC, Va_NguonThem, Va_MA_VV_NO, Va_MA_TODOANH_NO, Va_MA_VV_CO, Va_MA_TODOANH_CO, Vg_ex_code, Vg_ex_ma_cai As String
    Public _isReadOnly As Boolean
    ''' <summary>
    ''' Set only at the very end of Load, after the catalogs, the line table and its bindings exist.
    ''' </summary>
    Public _isLoaded As Boolean
    Private dn_Phu As SqlClient.SqlDataAdapter
    Public _statusText As String

    ''' <summary>
    ''' Every handler is attached here with AddHandler, before Load runs, so ValueChanged handlers
    ''' already fire while Load fills the combos; the only Handles clauses are on ItemSubformGrid
    ''' and OperationCodeCombo.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.Load, AddressOf InvoiceEntryForm_Load
        AddHandler Me.FormClosing, AddressOf InvoiceEntryForm_FormClosing
        AddHandler Me.KeyDown, AddressOf InvoiceEntryForm_KeyDown
        AddHandler HdKeyEditor.KeyDown, AddressOf HdKeyEditor_KeyDown
        AddHandler HdKeyEditor.Enter, AddressOf HdKeyEditor_Enter
        AddHandler EurAmountEditor.KeyDown, AddressOf EurAmountEditor_KeyDown
        AddHandler VcPostButton.Click, AddressOf VcPostButton_Click
        AddHandler VcUnitAmountEditor.KeyDown, AddressOf VcUnitAmountEditor_KeyDown
        AddHandler VcUnitAmountEditor.ValueChanged, AddressOf VcUnitAmountEditor_ValueChanged
        AddHandler txtPTVC.KeyDown, AddressOf txtPTVC_KeyDown
        AddHandler VcTotalEditor.KeyDown, AddressOf VcTotalEditor_KeyDown
        AddHandler VcTotalEditor.ValueChanged, AddressOf VcTotalEditor_ValueChanged
        AddHandler UnitEditor.KeyDown, AddressOf UnitEditor_KeyDown
        AddHandler UnitEditor.Enter, AddressOf UnitEditor_Enter
        AddHandler TaxAccountEditor.KeyDown, AddressOf TaxAccountEditor_KeyDown
        AddHandler VatRateEditor.KeyDown, AddressOf VatRateEditor_KeyDown
        AddHandler VatRateEditor.Enter, AddressOf VatRateEditor_Enter
        AddHandler DongTotalEditor.KeyDown, AddressOf DongTotalEditor_KeyDown
        AddHandler DongTotalEditor.ValueChanged, AddressOf DongTotalEditor_ValueChanged
        AddHandler ImportTaxEditor.KeyDown, AddressOf ImportTaxEditor_KeyDown
        AddHandler ImportTaxEditor.ValueChanged, AddressOf ImportTaxEditor_ValueChanged
        AddHandler UsdTotalEditor.KeyDown, AddressOf UsdTotalEditor_KeyDown
        AddHandler UsdTotalEditor.ValueChanged, AddressOf UsdTotalEditor_ValueChanged
        AddHandler ExchangeRateEditor.ValueChanged, AddressOf ExchangeRateEditor_ValueChanged
        AddHandler ExchangeRateEditor.KeyDown, AddressOf ExchangeRateEditor_KeyDown
        AddHandler TxtTTVND_TT.KeyDown, AddressOf TxtTTVND_TT_KeyDown
        AddHandler TxtTTVND_TT.ValueChanged, AddressOf TxtTTVND_TT_ValueChanged
        AddHandler TaxDongEditor.KeyDown, AddressOf TaxDongEditor_KeyDown
        AddHandler TaxDongEditor.ValueChanged, AddressOf TaxDongEditor_ValueChanged
        AddHandler DongUnitPriceEditor.ValueChanged, AddressOf DongUnitPriceEditor_ValueChanged
        AddHandler DongUnitPriceEditor.KeyDown, AddressOf DongUnitPriceEditor_KeyDown
        AddHandler TxtLUONG.KeyDown, AddressOf TxtLUONG_KeyDown
        AddHandler TxtLUONG.ValueChanged, AddressOf TxtLUONG_ValueChanged
        AddHandler VoucherDateEditor.ValueChanged, AddressOf VoucherDateEditor_ValueChanged
        AddHandler VoucherDateEditor.KeyDown, AddressOf VoucherDateEditor_KeyDown
        AddHandler InvoiceDateEditor.Leave, AddressOf InvoiceDateEditor_Leave
        AddHandler InvoiceDateEditor.KeyDown, AddressOf InvoiceDateEditor_KeyDown
        AddHandler InvoiceDateEditor.ValueChanged, AddressOf InvoiceDateEditor_ValueChanged
        AddHandler InvoiceSerialEditor.Leave, AddressOf InvoiceSerialEditor_Leave
        AddHandler InvoiceSerialEditor.KeyDown, AddressOf InvoiceSerialEditor_KeyDown
        AddHandler InvoiceSerialEditor.Enter, AddressOf InvoiceSerialEditor_Enter
        AddHandler VoucherNumberEditor.KeyDown, AddressOf VoucherNumberEditor_KeyDown
        AddHandler VoucherNumberEditor.Enter, AddressOf VoucherNumberEditor_Enter
        AddHandler AddressEditor.KeyDown, AddressOf AddressEditor_KeyDown
        AddHandler AddressEditor.Enter, AddressOf AddressEditor_Enter
        AddHandler TaxCodeEditor.KeyDown, AddressOf TaxCodeEditor_KeyDown
        AddHandler TaxCodeEditor.Enter, AddressOf TaxCodeEditor_Enter
        AddHandler TxtTENKH.KeyDown, AddressOf TxtTENKH_KeyDown
        AddHandler TxtTENKH.Enter, AddressOf TxtTENKH_Enter
        AddHandler ClearTextEditor.KeyDown, AddressOf ClearTextEditor_KeyDown
        AddHandler CboNv_ban.KeyDown, AddressOf CboNv_ban_KeyDown
        AddHandler TransactionCodeCombo.KeyDown, AddressOf TransactionCodeCombo_KeyDown
        AddHandler TxtGHICHU.KeyDown, AddressOf TxtGHICHU_KeyDown
        AddHandler TxtGHICHU.Enter, AddressOf TxtGHICHU_Enter
        AddHandler SalesStaffEditor.KeyDown, AddressOf SalesStaffEditor_KeyDown
        AddHandler SalesStaffEditor.Enter, AddressOf SalesStaffEditor_Enter
        AddHandler CustomerAddressEditor.KeyDown, AddressOf CustomerAddressEditor_KeyDown
        AddHandler CustomerAddressEditor.Enter, AddressOf CustomerAddressEditor_Enter
        AddHandler CustomerEditor.KeyDown, AddressOf CustomerEditor_KeyDown
        AddHandler InvoiceEditor.KeyDown, AddressOf InvoiceEditor_KeyDown
        AddHandler PaymentMethodEditor.KeyDown, AddressOf PaymentMethodEditor_KeyDown
        AddHandler PaymentCodeEditor.KeyDown, AddressOf PaymentCodeEditor_KeyDown
        AddHandler LoanEditor.KeyDown, AddressOf LoanEditor_KeyDown
        AddHandler ItemNameEditor.KeyDown, AddressOf ItemNameEditor_KeyDown
        AddHandler ItemNameEditor.Enter, AddressOf ItemNameEditor_Enter
        AddHandler RegionCodeCombo.KeyDown, AddressOf RegionCodeCombo_KeyDown
        AddHandler RegionNameEditor.KeyDown, AddressOf RegionNameEditor_KeyDown
        AddHandler RegionNameEditor.Enter, AddressOf RegionNameEditor_Enter
        AddHandler SalesAgentCodeCombo.KeyDown, AddressOf SalesAgentCodeCombo_KeyDown
        AddHandler SalesAgentNameEditor.KeyDown, AddressOf SalesAgentNameEditor_KeyDown
        AddHandler SalesAgentNameEditor.Enter, AddressOf SalesAgentNameEditor_Enter
        AddHandler ExportDealerCombo.KeyDown, AddressOf ExportDealerCombo_KeyDown
        AddHandler ImportDealerCombo.KeyDown, AddressOf ImportDealerCombo_KeyDown
        AddHandler ExportDealerNameEditor.KeyDown, AddressOf ExportDealerNameEditor_KeyDown
        AddHandler ExportDealerNameEditor.Enter, AddressOf ExportDealerNameEditor_Enter
        AddHandler TxtTENDTNHAN.KeyDown, AddressOf TxtTENDTNHAN_KeyDown
        AddHandler TxtTENDTNHAN.Enter, AddressOf TxtTENDTNHAN_Enter
        AddHandler SaveButton.Leave, AddressOf SaveButton_Leave
        AddHandler SaveButton.Enter, AddressOf SaveButton_Enter
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler CmdQuayLai.Leave, AddressOf CmdQuayLai_Leave
        AddHandler CmdQuayLai.KeyDown, AddressOf CmdQuayLai_KeyDown
        AddHandler CmdQuayLai.Enter, AddressOf CmdQuayLai_Enter
        AddHandler CmdQuayLai.Click, AddressOf CmdQuayLai_Click
        AddHandler DiscountVndEditor.KeyDown, AddressOf DiscountVndEditor_KeyDown
        AddHandler DiscountVndEditor.ValueChanged, AddressOf DiscountVndEditor_ValueChanged
        AddHandler DescriptionCombo.KeyDown, AddressOf DescriptionCombo_KeyDown
        AddHandler DescriptionCombo.ValueChanged, AddressOf DescriptionCombo_ValueChanged
        AddHandler DescriptionCombo.Enter, AddressOf DescriptionCombo_Enter
        AddHandler DiscountRateEditor.KeyDown, AddressOf DiscountRateEditor_KeyDown
        AddHandler DiscountRateEditor.ValueChanged, AddressOf DiscountRateEditor_ValueChanged
        AddHandler ImportRateEditor.KeyDown, AddressOf ImportRateEditor_KeyDown
        AddHandler ImportRateEditor.ValueChanged, AddressOf ImportRateEditor_ValueChanged
        AddHandler CopyButton.Click, AddressOf CopyButton_Click
        AddHandler PreviewCopyButton.Click, AddressOf PreviewCopyButton_Click
        AddHandler CopyTransactionCodeCombo.KeyDown, AddressOf CopyTransactionCodeCombo_KeyDown
        AddHandler CopyLoadButton.Click, AddressOf CopyLoadButton_Click
        AddHandler CopyDateEditor.KeyDown, AddressOf CopyDateEditor_KeyDown
        AddHandler CopyCustomerCodeEditor.KeyDown, AddressOf CopyCustomerCodeEditor_KeyDown
        AddHandler CopyVoucherCombo.KeyDown, AddressOf CopyVoucherCombo_KeyDown
        AddHandler Grid_XemCtuCopy.KeyDown, AddressOf Grid_XemCtuCopy_KeyDown
        AddHandler PreviousYearEditor.KeyDown, AddressOf PreviousYearEditor_KeyDown
        AddHandler PreviousYearEditor.Enter, AddressOf PreviousYearEditor_Enter
        AddHandler DebitAccountCombo.KeyDown, AddressOf DebitAccountCombo_KeyDown
        AddHandler DebitAccountCombo.ValueChanged, AddressOf DebitAccountCombo_ValueChanged
        AddHandler txtMADTGT.KeyDown, AddressOf txtMADTGT_KeyDown
        AddHandler txtMADTGT.ValueChanged, AddressOf txtMADTGT_ValueChanged
        AddHandler DebitYtcpCombo.ValueChanged, AddressOf DebitYtcpCombo_ValueChanged
        AddHandler DebitYtcpCombo.KeyDown, AddressOf DebitYtcpCombo_KeyDown
        AddHandler DebitPartnerCombo.ValueChanged, AddressOf DebitPartnerCombo_ValueChanged
        AddHandler DebitPartnerCombo.KeyDown, AddressOf DebitPartnerCombo_KeyDown
        AddHandler ContractNoCombo.KeyDown, AddressOf ContractNoCombo_KeyDown
        AddHandler ContractNoCombo.ValueChanged, AddressOf ContractNoCombo_ValueChanged
        AddHandler ContractCombo.KeyDown, AddressOf ContractCombo_KeyDown
        AddHandler ContractCombo.ValueChanged, AddressOf ContractCombo_ValueChanged
        AddHandler TxtMa_CT.KeyDown, AddressOf TxtMa_CT_KeyDown
        AddHandler TxtMa_CT.ValueChanged, AddressOf TxtMa_CT_ValueChanged
        AddHandler TxtLENHSX.KeyDown, AddressOf TxtLENHSX_KeyDown
        AddHandler TxtLENHSX.ValueChanged, AddressOf TxtLENHSX_ValueChanged
        AddHandler ItemCreditCombo.KeyDown, AddressOf ItemCreditCombo_KeyDown
        AddHandler ItemCreditCombo.ValueChanged, AddressOf ItemCreditCombo_ValueChanged
        AddHandler WorkshopCombo.KeyDown, AddressOf WorkshopCombo_KeyDown
        AddHandler WorkshopCombo.ValueChanged, AddressOf WorkshopCombo_ValueChanged
        AddHandler txtMAYTCPCO.KeyDown, AddressOf txtMAYTCPCO_KeyDown
        AddHandler txtMAYTCPCO.ValueChanged, AddressOf txtMAYTCPCO_ValueChanged
        AddHandler SerialCombo.KeyDown, AddressOf SerialCombo_KeyDown
        AddHandler SerialCombo.ValueChanged, AddressOf SerialCombo_ValueChanged
        AddHandler CreditPartnerCombo.ValueChanged, AddressOf CreditPartnerCombo_ValueChanged
        AddHandler CreditPartnerCombo.KeyDown, AddressOf CreditPartnerCombo_KeyDown
        AddHandler CreditAccountHhCombo.KeyDown, AddressOf CreditAccountHhCombo_KeyDown
        AddHandler CreditAccountHhCombo.ValueChanged, AddressOf CreditAccountHhCombo_ValueChanged
        AddHandler CreditAccountCombo.ValueChanged, AddressOf CreditAccountCombo_ValueChanged
        AddHandler CreditAccountCombo.KeyDown, AddressOf CreditAccountCombo_KeyDown
        AddHandler txtMADMNO.KeyDown, AddressOf txtMADMNO_KeyDown
        AddHandler txtMADMNO.ValueChanged, AddressOf txtMADMNO_ValueChanged
        AddHandler txtMADMNO.Click, AddressOf txtMADMNO_Click
        AddHandler ImeiCombo.KeyDown, AddressOf ImeiCombo_KeyDown
        AddHandler ImeiCombo.ValueChanged, AddressOf ImeiCombo_ValueChanged
        AddHandler LcgtCombo.KeyDown, AddressOf LcgtCombo_KeyDown
        AddHandler LcgtCombo.ValueChanged, AddressOf LcgtCombo_ValueChanged
        AddHandler txtHDVAT.KeyDown, AddressOf txtHDVAT_KeyDown
        AddHandler txtHDVAT.Enter, AddressOf txtHDVAT_Enter
        AddHandler txtMa_tt.KeyDown, AddressOf txtMa_tt_KeyDown
        AddHandler txtMa_tt.ValueChanged, AddressOf txtMa_tt_ValueChanged
        AddHandler TxtSoPGH.ValueChanged, AddressOf TxtSoPGH_ValueChanged
        AddHandler CustomerCodeCombo.KeyDown, AddressOf CustomerCodeCombo_KeyDown
        AddHandler CustomerCodeCombo.ValueChanged, AddressOf CustomerCodeCombo_ValueChanged
        AddHandler SubCustomerCodeCombo.KeyDown, AddressOf SubCustomerCodeCombo_KeyDown
        AddHandler OperationCodeCombo.KeyDown, AddressOf OperationCodeCombo_KeyDown
    End Sub

    ''' <summary>
    ''' bs is the one currency manager for the grid and every line editor. bound lists those editors
    ''' in binding order, and each holds exactly one binding, which ShowTotals reads as
    ''' DataBindings(0).
    ''' </summary>
    Private ReadOnly bs As New BindingSource, bound As New List(Of Control)
    ''' <summary>
    ''' maCt is the voucher code in use and soCt the number of the voucher on screen. loading mutes
    ''' Line_ColumnChanged, the code combo and the combo write-back while rows or fields are set in
    ''' code. refreshing stops ShowTotals from re-entering itself through the ValueChanged handlers
    ''' that its own ReadValue calls raise.
    ''' </summary>
    Private maCt As String = "HD", soCt As String, loading, refreshing As Boolean
    ''' <summary>
    ''' Value written to kieu_ct on the tax rows that SaveButton_Click adds; LoadVoucher recognises
    ''' those rows by it and does not show them as goods lines.
    ''' </summary>
    Private Const TaxKind As String = VcTaxKind
    ''' <summary>The line columns: those of Ct, and the names, unit price, rates and settled amount worked out from them.</summary>
    Private Shared ReadOnly LineColumns As String() = {"ma_vt", "ten_vt", "dvt", "so_luong", "don_gia", "so_tien", "thue_suat", "tien_thue", "ty_le_ck", "chiet_khau",
        "ts_nk", "thue_nk", "tien_nt", "ty_gia", "thanh_toan", "tk_no", "ma_dtpn_no", "tk_co", "ma_dtpn_co"}
    ''' <summary>
    ''' Only these columns go to Ct. Unit price, rates, settled amount, name and unit are rebuilt by
    ''' LoadVoucher from the saved amounts and from dmvt, so they are never stored themselves.
    ''' </summary>
    Private Shared ReadOnly SavedColumns As String() = {"ma_vt", "so_luong", "so_tien", "tien_thue", "chiet_khau", "tien_nt", "ty_gia", "tk_no", "ma_dtpn_no", "tk_co", "ma_dtpn_co"}

    ''' <summary>
    ''' DBNull reads as 0, so a line whose quantity or rate was never typed still takes part in the
    ''' products and sums.
    ''' </summary>
    Private Shared Function Num(r As DataRow, c As String) As Decimal
        Return If(IsDBNull(r(c)), 0D, CDec(r(c)))
    End Function

    ''' <summary>
    ''' Deleted rows are left out because reading a field of a deleted DataRow throws; every sum,
    ''' the copy of the previous line, and the save all go through this list.
    ''' </summary>
    Private Function Lines() As List(Of DataRow)
        Return tbVcthdon.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted).ToList()
    End Function

    ''' <summary>
    ''' A null code becomes an empty string, and the code is trimmed, before VcText runs the query
    ''' with it.
    ''' </summary>
    Private Shared Function Lookup(sql As String, code As Object) As String
        Return VcText(sql, If(code, "").ToString().Trim())
    End Function

    ''' <summary>
    ''' The first column serves as both display and value member, so Text and Value of the combo
    ''' both give the code. SelectedIndex -1 leaves nothing chosen after each refill,
    ''' ContractCombo_KeyDown included.
    ''' </summary>
    Private Shared Sub Fill(c As Infragistics.Win.UltraWinGrid.UltraCombo, sql As String, ParamArray args() As Object)
        Dim t = AccQuery(sql, args)
        c.DataSource = t : c.DisplayMember = t.Columns(0).ColumnName : c.ValueMember = t.Columns(0).ColumnName
        c.SelectedIndex = -1
    End Sub

    ''' <summary>The catalogs in the combos, the lines' table bound to the grid and to the line fields, then a new invoice of code HD.</summary>
    Private Sub InvoiceEntryForm_Load(sender As Object, e As EventArgs)
        ' These fills run before tbVcthdon exists, so TxtMa_CT_ValueChanged and every ShowTotals
        ' they trigger return at once.
        For Each c In {TxtMa_CT, TransactionCodeCombo, CopyTransactionCodeCombo}
            Fill(c, "SELECT ma_ct, ten_ct FROM dmct ORDER BY ma_ct")
        Next
        For Each c In {DebitAccountCombo, CreditAccountCombo, CreditAccountHhCombo}
            Fill(c, AccountForms.SqlAccounts)
        Next
        For Each c In {DebitPartnerCombo, CreditPartnerCombo, txtMADTGT}
            Fill(c, AccountForms.SqlPartners)
        Next
        Fill(txtMADMNO, AccountForms.SqlMaterials) : Fill(ItemCreditCombo, AccountForms.SqlMaterials)
        Fill(CustomerCodeCombo, "SELECT Ma_kh, ten_kh FROM dmkh ORDER BY Ma_kh") : Fill(SubCustomerCodeCombo, "SELECT Ma_kh, ten_kh FROM dmkh ORDER BY Ma_kh")
        Fill(ContractCombo, "SELECT So_hop_dong, Ma_kh FROM Vc_hop_dong ORDER BY So_hop_dong") : Fill(ContractNoCombo, "SELECT So_hop_dong, Ma_kh FROM Vc_hop_dong ORDER BY So_hop_dong")
        Fill(OperationCodeCombo, "SELECT Ma_nghiep_vu, Dien_giai, Tk_no, Tk_co FROM Dm_nghiep_vu ORDER BY Ma_nghiep_vu")
        Fill(CboNv_ban, "SELECT Ma_nv, Ho_va_Ten FROM dmnv ORDER BY Ma_nv") : Fill(txtMa_tt, AccountForms.SqlMarketing)
        ' Distinct non-empty units from dmvt become the fixed choices of the unit box.
        UnitEditor.Items.AddRange(AccQuery("SELECT DISTINCT Dvt FROM dmvt WHERE Dvt <> ''", {}).Rows.Cast(Of DataRow)().Select(Function(r) r(0)).ToArray())
        ' Columns are text when the name starts with ma_ or tk_ or is ten_vt or dvt, with DBNull
        ' as default; all others are Decimal with 0 as default. For example ma_dtpn_no becomes
        ' String and ty_gia becomes Decimal 0.
        tbVcthdon = New DataTable
        For Each c In LineColumns
            Dim text = c.StartsWith("ma_") OrElse c.StartsWith("tk_") OrElse c = "ten_vt" OrElse c = "dvt"
            tbVcthdon.Columns.Add(c, If(text, GetType(String), GetType(Decimal))).DefaultValue = If(text, CObj(DBNull.Value), 0D)
        Next
        ' Attached after the columns and before binding, so every later write to a line, from an
        ' editor, the grid or code, passes through Line_ColumnChanged.
        AddHandler tbVcthdon.ColumnChanged, AddressOf Line_ColumnChanged
        bs.DataSource = tbVcthdon
        ItemGrid.DataSource = bs
        ' Each pair is a control and its line column, bound to Text with formatting on.
        For Each b In {(CType(txtMADMNO, Control), "ma_vt"), (ItemNameEditor, "ten_vt"), (UnitEditor, "dvt"), (TxtLUONG, "so_luong"), (DongUnitPriceEditor, "don_gia"), (DongTotalEditor, "so_tien"),
                       (VatRateEditor, "thue_suat"), (TaxDongEditor, "tien_thue"), (DiscountRateEditor, "ty_le_ck"), (DiscountVndEditor, "chiet_khau"), (ImportRateEditor, "ts_nk"), (ImportTaxEditor, "thue_nk"),
                       (UsdTotalEditor, "tien_nt"), (ExchangeRateEditor, "ty_gia"), (TxtTTVND_TT, "thanh_toan"), (DebitAccountCombo, "tk_no"), (DebitPartnerCombo, "ma_dtpn_no"), (CreditAccountCombo, "tk_co"), (CreditPartnerCombo, "ma_dtpn_co")}
            ' OnPropertyChanged writes each change of the text into the current row at once, so
            ' derived amounts update while the user types and not only on leaving the field.
            b.Item1.DataBindings.Add("Text", bs, b.Item2, True, DataSourceUpdateMode.OnPropertyChanged)
            If TypeOf b.Item1 Is ComboBox Then ' shown by ShowTotals only; an item chosen is written even where Mono raises no TextChanged
                b.Item1.DataBindings(0).ControlUpdateMode = ControlUpdateMode.Never
                ' Writes only when loading is off and an item is chosen, so the SelectedIndex -1
                ' steps done by Fill and ShowTotals never put a value into the row.
                AddHandler CType(b.Item1, ComboBox).SelectedIndexChanged, Sub(o, ev) If Not loading AndAlso CType(o, ComboBox).SelectedIndex >= 0 Then CType(o, Control).DataBindings(0).WriteValue()
            End If
            bound.Add(b.Item1)
        Next
        ' Moving to another line in the grid pushes that line's values into the editors.
        AddHandler bs.PositionChanged, Sub() ShowTotals()
        ' Reaches TxtMa_CT_ValueChanged now that the table exists, which sets the category label
        ' and starts the first voucher.
        TxtMa_CT.Value = maCt
        _isLoaded = True
    End Sub

    ''' <summary>A line's amount is quantity x unit price (or USD x rate); tax, discount and import tax follow their rates; settled = amount + tax - discount.</summary>
    Private Sub Line_ColumnChanged(sender As Object, e As DataColumnChangeEventArgs)
        ' LoadVoucher sets the derived columns itself, and ShowTotals restores a field by hand, so
        ' neither may trigger recomputation here.
        If loading Then Return
        Dim r = e.Row, c = e.Column.ColumnName
        ' setv writes only a different value. Each write raises this handler again for that
        ' column, and the comparison is what ends the chain: quantity, then amount, then tax, then
        ' settled amount, and the settled amount changes nothing further.
        Dim setv = Sub(col As String, v As Decimal)
                       If Num(r, col) <> v Then r(col) = v
                   End Sub
        Select Case c
            Case "ma_vt"
                ' An unknown code leaves the previous name and unit in place; a found one fills
                ' both, each write raising this handler again with no further effect.
                Dim t = AccQuery("SELECT Ten_vt, Dvt FROM dmvt WHERE Ma_vt = @p0", {r("ma_vt")})
                If t.Rows.Count > 0 Then r("ten_vt") = t.Rows(0)(0) : r("dvt") = t.Rows(0)(1)
            Case "so_luong", "don_gia"
                ' Both factors must be non-zero, so a half-typed line keeps its amount. Math.Round
                ' on a Decimal rounds to whole units with midpoints to even: 3 x 12500.5 = 37501.5
                ' gives 37502, and 1 x 2.5 gives 2.
                If Num(r, "so_luong") <> 0 AndAlso Num(r, "don_gia") <> 0 Then setv("so_tien", Math.Round(Num(r, "so_luong") * Num(r, "don_gia")))
            Case "tien_nt", "ty_gia"
                ' The foreign-currency route overwrites the amount in the same way: 100 x 23450.5
                ' = 2345050.
                If Num(r, "tien_nt") <> 0 AndAlso Num(r, "ty_gia") <> 0 Then setv("so_tien", Math.Round(Num(r, "tien_nt") * Num(r, "ty_gia")))
        End Select
        ' A new amount recomputes only the rates that are non-zero, so a tax typed by hand on a
        ' zero rate survives; a changed rate always recomputes its amount. Amount 1,000,000 at VAT
        ' 10 and discount 2 gives tax 100,000 and discount 20,000.
        For Each d In {("thue_suat", "tien_thue"), ("ty_le_ck", "chiet_khau"), ("ts_nk", "thue_nk")}
            If (c = "so_tien" AndAlso Num(r, d.Item1) <> 0) OrElse c = d.Item1 Then setv(d.Item2, Math.Round(Num(r, "so_tien") * Num(r, d.Item1) / 100))
        Next
        ' Settled = amount + tax - discount, so the example above settles at 1,080,000. Import tax
        ' is not part of it, and typing a settled amount works nothing out backwards.
        If c = "so_tien" OrElse c = "tien_thue" OrElse c = "chiet_khau" Then setv("thanh_toan", Num(r, "so_tien") + Num(r, "tien_thue") - Num(r, "chiet_khau"))
        Check_Sua = True
        ' Called at each level of the chain; the refreshing flag keeps the calls from nesting.
        ShowTotals()
    End Sub

    ''' <summary>The line fields again from the line in focus (what its changes worked out), and the totals.</summary>
    Private Sub ShowTotals()
        ' Returns while Load is still filling combos, because their ValueChanged handlers call
        ' this before the table exists.
        If tbVcthdon Is Nothing OrElse refreshing Then Return
        refreshing = True
        ' One-based position of the line; an empty source gives Position -1 and shows 0.
        SttEditor.Value = bs.Position + 1
        If Not loading AndAlso bs.Current IsNot Nothing Then
            For Each c In bound
                ' v is the focused row's value for the control's bound column, read from the
                ' DataRowView and not from the control.
                Dim b = c.DataBindings(0), v = CType(bs.Current, DataRowView)(b.BindingMemberInfo.BindingField), cb = TryCast(c, ComboBox)
                If c.Text = v.ToString() Then Continue For ' a box showing its value keeps it, and the cursor of what is typed (set again, Mono moves it to the start)
                ' ReadValue pushes the row's value into the control even for combos, whose
                ' bindings otherwise never update the control by themselves.
                If cb Is Nothing OrElse Not IsDBNull(v) Then b.ReadValue() : Continue For
                ' An empty field empties its combo, and stays empty: Mono's list keeps a combo on an item, the first after another, let go only from the first.
                loading = True : cb.SelectedIndex = Math.Min(0, cb.Items.Count - 1) : cb.SelectedIndex = -1 : CType(bs.Current, DataRowView)(b.BindingMemberInfo.BindingField) = v : loading = False
            Next
        End If
        refreshing = False
        ' All three sums run over the non-deleted lines only.
        Dim sum = Function(c As String) Lines().Sum(Function(r) Num(r, c))
        TotalGoodsEditor.Value = sum("so_tien") : TxtTongTienThue.Value = sum("tien_thue") : TotalDiscountEditor.Value = sum("chiet_khau")
        ' Payable is rebuilt from the column sums and not from thanh_toan, so a settled amount
        ' typed on a line does not change it.
        TotalPayableEditor.Value = sum("so_tien") + sum("tien_thue") - sum("chiet_khau")
    End Sub

    ''' <summary>A new line, with the accounts, partners, VAT and exchange rate of the line before.</summary>
    Private Sub AddLine()
        ' The six copied columns come from the last non-deleted line in table order, not from the
        ' line in focus; the first line of a voucher starts from the column defaults.
        Dim r = tbVcthdon.NewRow(), prev = Lines().LastOrDefault()
        If prev IsNot Nothing Then
            For Each c In {"tk_no", "ma_dtpn_no", "tk_co", "ma_dtpn_co", "thue_suat", "ty_gia"}
                r(c) = prev(c)
            Next
        End If
        tbVcthdon.Rows.Add(r)
        ' Moving to the new row raises PositionChanged, which runs ShowTotals; the explicit call
        ' covers a Position that is already on the last row.
        bs.Position = bs.Count - 1
        ShowTotals()
        txtMADMNO.Focus()
    End Sub

    ''' <summary>
    ''' Without a header row all text fields become empty; with one, null columns become empty
    ''' strings.
    ''' </summary>
    Private Sub SetHeader(h As DataRow)
        Dim v = Function(c As String) If(h Is Nothing OrElse IsDBNull(h(c)), "", h(c).ToString())
        VoucherNumberEditor.Text = soCt
        VoucherDateEditor.Value = If(h Is Nothing, G.Von_bang_ngay.Date, CDate(h("ngay_ct")))
        ' The invoice date is reset to the voucher date here, whatever Check_Sua_Ngay_hoa_HD_VAT
        ' says.
        InvoiceDateEditor.Value = VoucherDateEditor.Value
        InvoiceEditor.Text = v("so_hoadon") : InvoiceSerialEditor.Text = v("serial_hd") : CustomerCodeCombo.Value = v("ma_kh") : DescriptionCombo.Text = v("dien_giai")
        ContractCombo.Value = v("so_hop_dong") : CustomerEditor.Text = v("nguoigiao") : TxtLENHSX.Text = v("lenhsx") : WorkshopCombo.Text = v("ma_kho")
        ' The tax account is always cleared, because it is not a header column; LoadVoucher fills
        ' it from the tax rows after this call, so the order of the two matters.
        DebitYtcpCombo.Text = v("ma_vv") : txtMADTGT.Value = v("ma_dtgt") : TaxAccountEditor.Text = ""
        ' Only a new voucher clears name, address and tax code. For a loaded one, setting
        ' CustomerCodeCombo above lets its ValueChanged handler fill them from dmkh.
        If h Is Nothing Then TxtTENKH.Text = "" : AddressEditor.Text = "" : TaxCodeEditor.Text = ""
    End Sub

    Private Sub NewVoucher()
        ' The number comes from VcNextNumber for the current code, and the table is cleared while
        ' loading is on, so no line recomputation runs.
        loading = True
        soCt = VcNextNumber(maCt)
        tbVcthdon.Rows.Clear()
        SetHeader(Nothing)
        loading = False
        ' AddLine runs after loading is switched off, so the first line's values reach the
        ' editors.
        AddLine()
        ' Cleared after the header is set, because setting the contract, customer and invoice date
        ' raises handlers that set Check_Sua and ignore loading; the date flag is cleared so the
        ' invoice date follows the voucher date again.
        Check_Sua = False : Check_Sua_Ngay_hoa_HD_VAT = False
        ShowTotals()
        ShowList()
    End Sub

    ''' <summary>Shows voucher code/so: its goods lines, their unit prices and rates worked out, and the tax account of its VAT lines.</summary>
    Private Function LoadVoucher(code As String, so As String) As Boolean
        ' Rows come in Id order, so lines come back in saved order, and the header fields are read
        ' from the first row.
        Dim t = AccQuery("SELECT * FROM Ct WHERE ma_ct = @p0 AND so_ct = @p1 ORDER BY Id", {code, so})
        ' Nothing on screen is touched when the voucher is missing; CopyButton_Click relies on the
        ' False result to stop.
        If t.Rows.Count = 0 Then MsgBox("Không có chứng từ " & so & ".", MsgBoxStyle.Exclamation) : Return False
        loading = True
        soCt = so
        tbVcthdon.Rows.Clear()
        SetHeader(t.Rows(0))
        For Each r As DataRow In t.Rows
            ' For a tax row, a debit account starting with 133 is taken as the tax account,
            ' otherwise the credit account is, which reverses the choice made in SaveButton_Click;
            ' with several tax rows the last one read wins.
            If CStr(If(IsDBNull(r("kieu_ct")), "", r("kieu_ct"))) = TaxKind Then
                TaxAccountEditor.Text = CStr(If(CStr(r("tk_no")).StartsWith("133"), r("tk_no"), r("tk_co")))
                Continue For
            End If
            Dim l = tbVcthdon.NewRow(), amount = Num(r, "so_tien")
            For Each c In SavedColumns
                l(c) = r(c)
            Next
            ' Derived values for the line: amount 1,000,000 on quantity 4 gives unit price
            ' 250,000. Zero quantity or zero amount leaves price and rates at their default 0.
            If Num(r, "so_luong") <> 0 Then l("don_gia") = Math.Round(amount / Num(r, "so_luong"), 2)
            ' Rates come back rounded to two places: tax 100,000 on 1,000,000 gives 10, while
            ' 33,333 on 100,000 gives 33.33.
            If amount <> 0 Then l("thue_suat") = Math.Round(Num(r, "tien_thue") * 100 / amount, 2) : l("ty_le_ck") = Math.Round(Num(r, "chiet_khau") * 100 / amount, 2)
            l("thanh_toan") = amount + Num(r, "tien_thue") - Num(r, "chiet_khau")
            ' Name and unit are looked up from dmvt, so they show the catalog's current values and
            ' not the ones seen when the voucher was saved.
            l("ten_vt") = Lookup("SELECT Ten_vt FROM dmvt WHERE Ma_vt = @p0", r("ma_vt")) : l("dvt") = Lookup("SELECT Dvt FROM dmvt WHERE Ma_vt = @p0", r("ma_vt"))
            tbVcthdon.Rows.Add(l)
        Next
        ' The filled rows become Unchanged, so later edits are the only changes the table holds.
        tbVcthdon.AcceptChanges()
        loading = False
        ' Cleared after the header is set, for the same reason as in NewVoucher.
        Check_Sua = False
        ShowTotals()
        ShowList()
        Return True
    End Function

    ''' <summary>The saved vouchers of the code, beside the lines.</summary>
    Private Sub ShowList()
        ' One row per voucher number, with its earliest date and the sum of so_tien over all its
        ' Ct rows, tax rows included; goods of 1,000,000 with tax 100,000 list as 1,100,000.
        ItemSubformGrid.DataSource = AccQuery("SELECT so_ct, MIN(ngay_ct) AS ngay_ct, SUM(so_tien) AS so_tien FROM Ct WHERE ma_ct = @p0 GROUP BY so_ct ORDER BY so_ct", {maCt})
    End Sub

    Private Sub ItemSubformGrid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles ItemSubformGrid.CellDoubleClick
        ' A double click on the header row gives RowIndex -1 and loads nothing.
        If e.RowIndex >= 0 Then LoadVoucher(maCt, CStr(ItemSubformGrid.Rows(e.RowIndex).Cells("so_ct").Value))
    End Sub

    ''' <summary>The next (or previous) saved voucher of the code; past the last, the first.</summary>
    Private Sub Browse(forward As Boolean)
        ' Neighbours of soCt are found by ordinal string comparison, so the current number need
        ' not be saved: forward takes the first number above it, backward the last one below it.
        ' Ordinally "HD10" comes before "HD9".
        Dim nums = AccQuery("SELECT DISTINCT so_ct FROM Ct WHERE ma_ct = @p0 ORDER BY so_ct", {maCt}).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToList()
        If nums.Count = 0 Then MsgBox("Chưa có chứng từ nào.", MsgBoxStyle.Information) : Return
        Dim s = If(forward, nums.FirstOrDefault(Function(x) String.CompareOrdinal(x, soCt) > 0), nums.LastOrDefault(Function(x) String.CompareOrdinal(x, soCt) < 0))
        ' With no neighbour in that direction the walk wraps: forward to the first number,
        ' backward to the last.
        LoadVoucher(maCt, If(s, If(forward, nums(0), nums.Last())))
    End Sub

    ''' <summary>
    ''' Saves the invoice: a Ct line per goods line with the header's date, invoice, customer and
    ''' contract, and for each line's VAT a line on the tax account (debit when it is 133, else credit).
    ''' Refused: no line with an amount, tax without a tax account, an unknown account, a locked date.
    ''' </summary>
    Private Sub SaveButton_Click(sender As Object, e As EventArgs)
        ' Pending edits in the grid and the binding are committed to the rows before any row is
        ' read.
        ItemGrid.EndEdit() : bs.EndEdit()
        ' Only lines with a non-zero amount are saved; a line holding a quantity and nothing else
        ' is left out without a message.
        Dim ngay = VoucherDateEditor.Value.Date, taxAcc = TaxAccountEditor.Text.Trim(), goods = Lines().Where(Function(r) Num(r, "so_tien") <> 0).ToList()
        If goods.Count = 0 Then MsgBox("Hoá đơn chưa có dòng hàng nào có tiền.", MsgBoxStyle.Exclamation) : Return
        Dim taxed = goods.Where(Function(r) Num(r, "tien_thue") <> 0).ToList()
        If taxed.Count > 0 AndAlso taxAcc = "" Then MsgBox("Nhập TK thuế cho tiền thuế.", MsgBoxStyle.Exclamation) : TaxAccountEditor.Focus() : Return
        ' Both accounts of every saved line, with nulls as empty strings, plus the tax account
        ' when any tax is present, go with the date to VcLinesRefused; a True result stops the
        ' save.
        Dim accounts = goods.SelectMany(Function(r) {CStr(If(IsDBNull(r("tk_no")), "", r("tk_no"))), CStr(If(IsDBNull(r("tk_co")), "", r("tk_co")))}).ToList()
        If taxed.Count > 0 Then accounts.Add(taxAcc)
        If VcLinesRefused(ngay, accounts.ToArray()) Then Return
        ' A blank or whitespace text is stored as Nothing, any other text trimmed.
        Dim opt = Function(s As String) If(s.Trim() = "", Nothing, CObj(s.Trim()))
        ' head is a function so that each row gets its own dictionary; sharing one would let the
        ' tax fields overwrite the goods rows. An empty CategoryLabel falls back to a fixed kind
        ' text.
        Dim head = Function() New Dictionary(Of String, Object) From {{"ngay_ct", ngay}, {"kieu_ct", If(CategoryLabel.Text = "", "Hoá đơn", CategoryLabel.Text)}, {"dien_giai", opt(DescriptionCombo.Text)},
            {"so_hoadon", opt(InvoiceEditor.Text)}, {"serial_hd", opt(InvoiceSerialEditor.Text)}, {"ma_kh", opt(CustomerCodeCombo.Text)}, {"so_hop_dong", opt(ContractCombo.Text)},
            {"nguoigiao", opt(CustomerEditor.Text)}, {"lenhsx", opt(TxtLENHSX.Text)}, {"ma_kho", opt(WorkshopCombo.Text)}, {"ma_vv", opt(DebitYtcpCombo.Text)}, {"ma_dtgt", opt(txtMADTGT.Text)}}
        Dim rows As New List(Of Dictionary(Of String, Object))
        For Each r In goods
            Dim l = head()
            For Each c In SavedColumns
                l(c) = If(IsDBNull(r(c)), Nothing, r(c))
            Next
            rows.Add(l)
        Next
        For Each r In taxed
            Dim l = head(), input = taxAcc.StartsWith("133")
            l("kieu_ct") = TaxKind : l("so_tien") = Num(r, "tien_thue")
            l("tk_no") = If(input, taxAcc, r("tk_no")) : l("ma_dtpn_no") = If(input, Nothing, r("ma_dtpn_no"))
            l("tk_co") = If(input, r("tk_co"), taxAcc) : l("ma_dtpn_co") = If(input, r("ma_dtpn_co"), Nothing)
            rows.Add(l)
        Next
        ' Reloading after VcSave shows what Ct now holds, with rates and prices worked out again,
        ' and clears Check_Sua.
        VcSave(maCt, soCt, rows)
        LoadVoucher(maCt, soCt)
    End Sub

    ''' <summary>Deletes the voucher whose number is typed (after asking); refused in a locked month.</summary>
    Private Sub DeleteVoucher(so As String)
        ' MIN over no rows gives one row holding DBNull, which is how a missing voucher is told
        ' apart.
        Dim d = AccQuery("SELECT MIN(ngay_ct) FROM Ct WHERE ma_ct = @p0 AND so_ct = @p1", {maCt, so}).Rows(0)(0)
        If IsDBNull(d) Then MsgBox("Không có chứng từ " & so & ".", MsgBoxStyle.Exclamation) : Return
        ' The date check runs before the question, so a voucher in a locked period never reaches
        ' the prompt.
        If VcRefused(VcDateFault(CDate(d))) Then Return
        If MsgBox("Xoá chứng từ " & so & "?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then Return
        VcDelete(maCt, so)
        ' After deleting, the number box is emptied and a new voucher replaces the deleted one on
        ' screen.
        ClearTextEditor.Text = ""
        NewVoucher()
    End Sub

    ''' <summary>The operation's entry (JournalEntryForm's catalog) onto the line in focus: its accounts and text.</summary>
    Private Sub ApplyOperation()
        ' Reads the catalog entry of the typed code; an unknown code, or no line in focus, leaves
        ' everything as it was.
        Dim t = AccQuery("SELECT Tk_no, Tk_co, Dien_giai FROM Dm_nghiep_vu WHERE Ma_nghiep_vu = @p0", {OperationCodeCombo.Text.Trim()})
        If t.Rows.Count = 0 OrElse bs.Current Is Nothing Then Return
        Dim r = CType(bs.Current, DataRowView).Row
        ' These writes pass through Line_ColumnChanged, which marks the voucher as changed and
        ' refreshes the editors, though no amount depends on the accounts.
        r("tk_no") = t.Rows(0)(0) : r("tk_co") = t.Rows(0)(1)
        If DescriptionCombo.Text = "" Then DescriptionCombo.Text = CStr(If(IsDBNull(t.Rows(0)(2)), "", t.Rows(0)(2)))
    End Sub

    Private Sub OperationCodeCombo_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles OperationCodeCombo.SelectionChangeCommitted
        ' Deferred with BeginInvoke so that ApplyOperation runs after the combo's Text has taken
        ' the chosen item.
        BeginInvoke(New MethodInvoker(AddressOf ApplyOperation))
    End Sub

    ''' <summary>F2 adds a line, F3 saves, F4 shows the next voucher, F5 starts a new one, Escape closes.</summary>
    Private Sub InvoiceEntryForm_KeyDown(sender As Object, e As KeyEventArgs)
        ' F4 walks forward only; walking backward is on CmdQuayLai.
        Select Case e.KeyCode
            Case Keys.F2 : AddLine()
            Case Keys.F3 : SaveButton.PerformClick()
            Case Keys.F4 : Browse(True)
            Case Keys.F5 : NewVoucher()
            Case Keys.Escape : Close()
        End Select
    End Sub

    Private Sub InvoiceEntryForm_FormClosing(sender As Object, e As FormClosingEventArgs)
        ' Cancelling the message keeps the form open with its unsaved voucher.
        If Check_Sua AndAlso MsgBox("Chứng từ chưa lưu. Thoát?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then e.Cancel = True
    End Sub

    Private Sub TxtMa_CT_ValueChanged(sender As Object, e As EventArgs)
        ' Ignored while loading, before the table exists and for an empty code.
        If loading OrElse tbVcthdon Is Nothing OrElse TxtMa_CT.Text.Trim() = "" Then Return
        ' A new code clears the lines and starts a new voucher of that code, so the voucher on
        ' screen is replaced.
        maCt = TxtMa_CT.Text.Trim()
        CategoryLabel.Text = Lookup("SELECT ten_ct FROM dmct WHERE ma_ct = @p0", maCt)
        NewVoucher()
    End Sub

    Private Sub HdKeyEditor_KeyDown(sender As Object, e As KeyEventArgs)
        ' Enter with a number loads that voucher of the current code; other keys, and Enter on an
        ' empty box, go to AccEnterTab.
        If e.KeyCode = Keys.Enter AndAlso HdKeyEditor.Text.Trim() <> "" Then LoadVoucher(maCt, HdKeyEditor.Text.Trim()) Else AccEnterTab(e)
    End Sub

    Private Sub ClearTextEditor_KeyDown(sender As Object, e As KeyEventArgs)
        ' Enter with a number starts the delete path for it, with its own checks and question.
        If e.KeyCode = Keys.Enter AndAlso ClearTextEditor.Text.Trim() <> "" Then DeleteVoucher(ClearTextEditor.Text.Trim()) Else AccEnterTab(e)
    End Sub

    Private Sub TxtTTVND_TT_KeyDown(sender As Object, e As KeyEventArgs)
        ' The settled amount is the last field of a line, so Enter there adds the next line and
        ' moves focus back to the item code.
        If e.KeyCode = Keys.Enter Then AddLine()
    End Sub

    Private Sub OperationCodeCombo_KeyDown(sender As Object, e As KeyEventArgs)
        ' Enter applies the entry and still goes on to AccEnterTab.
        If e.KeyCode = Keys.Enter Then ApplyOperation()
        AccEnterTab(e)
    End Sub

    ''' <summary>F2 in the contract adds one (VoucherEntryForm) and chooses it.</summary>
    Private Sub ContractCombo_KeyDown(sender As Object, e As KeyEventArgs)
        ' Only F2 opens the contract form; every other key goes to AccEnterTab.
        If e.KeyCode <> Keys.F2 Then AccEnterTab(e) : Return
        Using f As New VoucherEntryForm()
            ' The new contract form starts with the typed contract number and customer code.
            f.ContractNumberEdit.Text = ContractCombo.Text : f.VoucherCodeEdit.Text = CustomerCodeCombo.Text
            If f.ShowDialog(Me) <> DialogResult.OK Then Return
            ' Both contract combos are refilled so the new contract can be chosen in either.
            Fill(ContractCombo, "SELECT So_hop_dong, Ma_kh FROM Vc_hop_dong ORDER BY So_hop_dong") : Fill(ContractNoCombo, "SELECT So_hop_dong, Ma_kh FROM Vc_hop_dong ORDER BY So_hop_dong")
            ContractCombo.Value = f.HiddenContractNoEdit.Text
        End Using
        ' Reached only after OK; a cancelled dialog returns from inside the Using block with the
        ' key not handled.
        e.Handled = True
    End Sub

    Private Sub ContractCombo_ValueChanged(sender As Object, e As EventArgs)
        ' The two contract combos mirror each other, and the inequality test ends the
        ' back-and-forth after one step.
        If ContractNoCombo.Text <> ContractCombo.Text Then ContractNoCombo.Value = ContractCombo.Text
        Check_Sua = True
    End Sub

    Private Sub ContractNoCombo_ValueChanged(sender As Object, e As EventArgs)
        If ContractCombo.Text <> ContractNoCombo.Text Then ContractCombo.Value = ContractNoCombo.Text
    End Sub

    Private Sub CustomerCodeCombo_ValueChanged(sender As Object, e As EventArgs)
        ' An unknown customer code leaves name, address and tax code as they were; DBNull values
        ' show as empty text.
        Dim t = AccQuery("SELECT ten_kh, dia_chi, ma_so_thue FROM dmkh WHERE Ma_kh = @p0", {CustomerCodeCombo.Text.Trim()})
        If t.Rows.Count = 0 Then Return
        TxtTENKH.Text = If(t.Rows(0)(0), "").ToString() : AddressEditor.Text = If(t.Rows(0)(1), "").ToString() : TaxCodeEditor.Text = If(t.Rows(0)(2), "").ToString()
        Check_Sua = True
    End Sub

    Private Sub VoucherDateEditor_ValueChanged(sender As Object, e As EventArgs)
        Vangay = VoucherDateEditor.Value.Date
        ' The invoice date keeps following the voucher date until the user has left it set to
        ' another date.
        If Not Check_Sua_Ngay_hoa_HD_VAT Then InvoiceDateEditor.Value = VoucherDateEditor.Value
    End Sub

    Private Sub InvoiceDateEditor_Leave(sender As Object, e As EventArgs)
        ' Set again on each leave, so putting the invoice date back equal to the voucher date lets
        ' it follow again.
        Check_Sua_Ngay_hoa_HD_VAT = InvoiceDateEditor.Value.Date <> VoucherDateEditor.Value.Date
    End Sub

    Private Sub InvoiceSerialEditor_Leave(sender As Object, e As EventArgs)
        InvoiceSerialEditor.Text = InvoiceSerialEditor.Text.Trim().ToUpper()
    End Sub

    ''' <summary>The previous saved voucher of the code.</summary>
    Private Sub CmdQuayLai_Click(sender As Object, e As EventArgs)
        Browse(False)
    End Sub

    Private Sub CmdQuayLai_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub DescriptionCombo_Enter(sender As Object, e As EventArgs)
        ' Reloaded on every entry, so descriptions saved for this code since the last entry are
        ' offered too.
        DescriptionCombo.Items.Clear()
        DescriptionCombo.Items.AddRange(AccQuery("SELECT DISTINCT dien_giai FROM Ct WHERE ma_ct = @p0 AND dien_giai <> ''", {maCt}).Rows.Cast(Of DataRow)().Select(Function(r) r(0)).ToArray())
    End Sub

    ''' <summary>Transport: the cost per unit gives the total over the lines' quantity; Phân bổ adds the total to the lines' amounts by quantity.</summary>
    Private Sub VcUnitAmountEditor_ValueChanged(sender As Object, e As EventArgs)
        ' Only typing in the per-unit box recomputes, so the reset to 0 in VcPostButton_Click
        ' leaves the total alone; 5,000 per unit over quantities summing to 30 gives 150,000.
        If VcUnitAmountEditor.Focused Then VcTotalEditor.Value = VcNum(VcUnitAmountEditor) * Lines().Sum(Function(r) Num(r, "so_luong"))
    End Sub

    Private Sub VcPostButton_Click(sender As Object, e As EventArgs)
        Dim total = VcNum(VcTotalEditor), q = Lines().Sum(Function(r) Num(r, "so_luong"))
        If total = 0 OrElse q = 0 Then MsgBox("Nhập tiền vận chuyển và số lượng hàng.", MsgBoxStyle.Exclamation) : Return
        For Each r In Lines()
            ' Each line gets its share rounded to whole units: 100,000 over quantities 1 and 2
            ' gives 33,333 and 66,667. Each write goes through Line_ColumnChanged, so tax,
            ' discount and settled amount follow.
            r("so_tien") = Num(r, "so_tien") + Math.Round(total * Num(r, "so_luong") / q)
        Next
        ' Both boxes are reset, so a second click finds a zero total and is refused.
        VcUnitAmountEditor.Value = 0 : VcTotalEditor.Value = 0
        ShowTotals()
    End Sub

    ''' <summary>Enter in the source's code or customer lists that code's vouchers (of that customer), as "Nạp" does.</summary>
    Private Sub CopyTransactionCodeCombo_KeyDown(sender As Object, e As KeyEventArgs)
        ' Enter loads the list and then goes on to AccEnterTab.
        If e.KeyCode = Keys.Enter Then CopyLoadButton.PerformClick()
        AccEnterTab(e)
    End Sub

    Private Sub CopyLoadButton_Click(sender As Object, e As EventArgs)
        ' An empty customer code makes @p1 = '' true, which lists the code's vouchers of every
        ' customer.
        Fill(CopyVoucherCombo, "SELECT DISTINCT so_ct FROM Ct WHERE ma_ct = @p0 AND (@p1 = '' OR ma_kh = @p1) ORDER BY so_ct", CopyTransactionCodeCombo.Text.Trim(), CopyCustomerCodeEditor.Text.Trim())
        CopyCustomerNameEditor.Text = Lookup("SELECT ten_kh FROM dmkh WHERE Ma_kh = @p0", CopyCustomerCodeEditor.Text)
    End Sub

    Private Sub CopyCustomerCodeEditor_KeyDown(sender As Object, e As KeyEventArgs)
        ' The customer box shares the code box's Enter behaviour.
        CopyTransactionCodeCombo_KeyDown(sender, e)
    End Sub

    Private Sub CopyVoucherCombo_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then PreviewCopyButton.PerformClick()
    End Sub

    Private Sub Grid_XemCtuCopy_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then CopyButton.PerformClick()
    End Sub

    Private Function CopyQuery() As DataTable
        ' Same query and order as LoadVoucher, so the preview shows the rows the copy will read.
        Return AccQuery("SELECT * FROM Ct WHERE ma_ct = @p0 AND so_ct = @p1 ORDER BY Id", {CopyTransactionCodeCombo.Text.Trim(), CopyVoucherCombo.Text.Trim()})
    End Function

    Private Sub PreviewCopyButton_Click(sender As Object, e As EventArgs)
        Grid_XemCtuCopy.DataSource = CopyQuery()
    End Sub

    ''' <summary>The source voucher's lines into a new voucher of this code, dated as chosen, to be saved as such.</summary>
    Private Sub CopyButton_Click(sender As Object, e As EventArgs)
        ' The source lines are read under the source code, but maCt stays the code of this form,
        ' so the copy is saved under it.
        If Not LoadVoucher(CopyTransactionCodeCombo.Text.Trim(), CopyVoucherCombo.Text.Trim()) Then Return
        ' A fresh number replaces the source number that SetHeader put into the number box.
        soCt = VcNextNumber(maCt) : VoucherNumberEditor.Text = soCt
        VoucherDateEditor.Value = CopyDateEditor.Value
        ' Set after LoadVoucher has cleared it, so closing asks until the copy is saved.
        Check_Sua = True
        CommandTabs.SelectedTab = FirstTabPage
    End Sub


    Private Sub HdKeyEditor_Enter(sender As Object, e As EventArgs)
        ' sender is an Object, so SelectAll is late bound; this compiles only with Option Strict
        ' Off and fails at run time on a control without SelectAll.
        sender.SelectAll()
    End Sub
    Private Sub EurAmountEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub VcUnitAmountEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub txtPTVC_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub VcTotalEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub VcTotalEditor_ValueChanged(sender As Object, e As EventArgs)
        Check_Sua = True : ShowTotals()
    End Sub
    Private Sub UnitEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub UnitEditor_Enter(sender As Object, e As EventArgs)
        sender.SelectAll()
    End Sub
    Private Sub TaxAccountEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub VatRateEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub VatRateEditor_Enter(sender As Object, e As EventArgs)
        sender.SelectAll()
    End Sub
    Private Sub DongTotalEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub DongTotalEditor_ValueChanged(sender As Object, e As EventArgs)
        ' These ValueChanged handlers mark the voucher as changed and refresh the footer; their
        ' row writes already go through Line_ColumnChanged.
        Check_Sua = True : ShowTotals()
    End Sub
    Private Sub ImportTaxEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub ImportTaxEditor_ValueChanged(sender As Object, e As EventArgs)
        Check_Sua = True : ShowTotals()
    End Sub
    Private Sub UsdTotalEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub UsdTotalEditor_ValueChanged(sender As Object, e As EventArgs)
        Check_Sua = True : ShowTotals()
    End Sub
    Private Sub ExchangeRateEditor_ValueChanged(sender As Object, e As EventArgs)
        Check_Sua = True : ShowTotals()
    End Sub
    Private Sub ExchangeRateEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub TxtTTVND_TT_ValueChanged(sender As Object, e As EventArgs)
        Check_Sua = True : ShowTotals()
    End Sub
    Private Sub TaxDongEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub TaxDongEditor_ValueChanged(sender As Object, e As EventArgs)
        Check_Sua = True : ShowTotals()
    End Sub
    Private Sub DongUnitPriceEditor_ValueChanged(sender As Object, e As EventArgs)
        Check_Sua = True : ShowTotals()
    End Sub
    Private Sub DongUnitPriceEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub TxtLUONG_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub TxtLUONG_ValueChanged(sender As Object, e As EventArgs)
        Check_Sua = True : ShowTotals()
    End Sub
    Private Sub VoucherDateEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub InvoiceDateEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub InvoiceDateEditor_ValueChanged(sender As Object, e As EventArgs)
        Check_Sua = True
    End Sub
    Private Sub InvoiceSerialEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub InvoiceSerialEditor_Enter(sender As Object, e As EventArgs)
        sender.SelectAll()
    End Sub
    Private Sub VoucherNumberEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub VoucherNumberEditor_Enter(sender As Object, e As EventArgs)
        sender.SelectAll()
    End Sub
    Private Sub AddressEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub AddressEditor_Enter(sender As Object, e As EventArgs)
        sender.SelectAll()
    End Sub
    Private Sub TaxCodeEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub TaxCodeEditor_Enter(sender As Object, e As EventArgs)
        sender.SelectAll()
    End Sub
    Private Sub TxtTENKH_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub TxtTENKH_Enter(sender As Object, e As EventArgs)
        sender.SelectAll()
    End Sub
    Private Sub CboNv_ban_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub TransactionCodeCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub TxtGHICHU_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub TxtGHICHU_Enter(sender As Object, e As EventArgs)
        sender.SelectAll()
    End Sub
    Private Sub SalesStaffEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub SalesStaffEditor_Enter(sender As Object, e As EventArgs)
        sender.SelectAll()
    End Sub
    Private Sub CustomerAddressEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub CustomerAddressEditor_Enter(sender As Object, e As EventArgs)
        sender.SelectAll()
    End Sub
    Private Sub CustomerEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub InvoiceEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub PaymentMethodEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub PaymentCodeEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub LoanEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub ItemNameEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub ItemNameEditor_Enter(sender As Object, e As EventArgs)
        sender.SelectAll()
    End Sub
    Private Sub RegionCodeCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub RegionNameEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub RegionNameEditor_Enter(sender As Object, e As EventArgs)
        sender.SelectAll()
    End Sub
    Private Sub SalesAgentCodeCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub SalesAgentNameEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub SalesAgentNameEditor_Enter(sender As Object, e As EventArgs)
        sender.SelectAll()
    End Sub
    Private Sub ExportDealerCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub ImportDealerCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub ExportDealerNameEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub ExportDealerNameEditor_Enter(sender As Object, e As EventArgs)
        sender.SelectAll()
    End Sub
    Private Sub TxtTENDTNHAN_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub TxtTENDTNHAN_Enter(sender As Object, e As EventArgs)
        sender.SelectAll()
    End Sub
    Private Sub SaveButton_Leave(sender As Object, e As EventArgs)
        SaveButton.BackColor = SystemColors.Control
    End Sub
    Private Sub SaveButton_Enter(sender As Object, e As EventArgs)
        ' The focused button is shown in the highlight colour, and its Leave handler restores the
        ' normal colour.
        SaveButton.BackColor = SystemColors.Highlight
    End Sub
    Private Sub CmdQuayLai_Leave(sender As Object, e As EventArgs)
        CmdQuayLai.BackColor = SystemColors.Control
    End Sub
    Private Sub CmdQuayLai_Enter(sender As Object, e As EventArgs)
        CmdQuayLai.BackColor = SystemColors.Highlight
    End Sub
    Private Sub DiscountVndEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub DiscountVndEditor_ValueChanged(sender As Object, e As EventArgs)
        Check_Sua = True : ShowTotals()
    End Sub
    Private Sub DescriptionCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub DescriptionCombo_ValueChanged(sender As Object, e As EventArgs)
        Check_Sua = True : ShowTotals()
    End Sub
    Private Sub DiscountRateEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub DiscountRateEditor_ValueChanged(sender As Object, e As EventArgs)
        Check_Sua = True : ShowTotals()
    End Sub
    Private Sub ImportRateEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub ImportRateEditor_ValueChanged(sender As Object, e As EventArgs)
        Check_Sua = True : ShowTotals()
    End Sub
    Private Sub CopyDateEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub PreviousYearEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub PreviousYearEditor_Enter(sender As Object, e As EventArgs)
        sender.SelectAll()
    End Sub
    Private Sub DebitAccountCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub DebitAccountCombo_ValueChanged(sender As Object, e As EventArgs)
        ' These label handlers look up the chosen code's name; an unknown code shows whatever
        ' VcText gives for no row.
        NoAccountNameLabel.Text = Lookup("SELECT Ten_tk FROM dmtk WHERE Tk = @p0", DebitAccountCombo.Text)
    End Sub
    Private Sub txtMADTGT_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub txtMADTGT_ValueChanged(sender As Object, e As EventArgs)
        NoPartnerNameLabel.Text = Lookup("SELECT Ten_dtpn FROM dmdtpn WHERE Ma_dtpn = @p0", txtMADTGT.Text)
    End Sub
    Private Sub DebitYtcpCombo_ValueChanged(sender As Object, e As EventArgs)
        Check_Sua = True : ShowTotals()
    End Sub
    Private Sub DebitYtcpCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub DebitPartnerCombo_ValueChanged(sender As Object, e As EventArgs)
        NoDebtorNameLabel.Text = Lookup("SELECT Ten_dtpn FROM dmdtpn WHERE Ma_dtpn = @p0", DebitPartnerCombo.Text)
    End Sub
    Private Sub DebitPartnerCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub ContractNoCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub TxtMa_CT_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub TxtLENHSX_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub TxtLENHSX_ValueChanged(sender As Object, e As EventArgs)
        Check_Sua = True : ShowTotals()
    End Sub
    Private Sub ItemCreditCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub ItemCreditCombo_ValueChanged(sender As Object, e As EventArgs)
        CoItemNameLabel.Text = Lookup("SELECT Ten_vt FROM dmvt WHERE Ma_vt = @p0", ItemCreditCombo.Text)
    End Sub
    Private Sub WorkshopCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub WorkshopCombo_ValueChanged(sender As Object, e As EventArgs)
        Check_Sua = True : ShowTotals()
    End Sub
    Private Sub txtMAYTCPCO_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub txtMAYTCPCO_ValueChanged(sender As Object, e As EventArgs)
        ' The text typed is shown as it is, with no catalog lookup.
        CoPartnerNameLabel.Text = txtMAYTCPCO.Text
    End Sub
    Private Sub SerialCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub SerialCombo_ValueChanged(sender As Object, e As EventArgs)
        Check_Sua = True : ShowTotals()
    End Sub
    Private Sub CreditPartnerCombo_ValueChanged(sender As Object, e As EventArgs)
        CoDebtorNameLabel.Text = Lookup("SELECT Ten_dtpn FROM dmdtpn WHERE Ma_dtpn = @p0", CreditPartnerCombo.Text)
    End Sub
    Private Sub CreditPartnerCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub CreditAccountHhCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub CreditAccountHhCombo_ValueChanged(sender As Object, e As EventArgs)
        Check_Sua = True : ShowTotals()
    End Sub
    Private Sub CreditAccountCombo_ValueChanged(sender As Object, e As EventArgs)
        CoAccountNameLabel.Text = Lookup("SELECT Ten_tk FROM dmtk WHERE Tk = @p0", CreditAccountCombo.Text)
    End Sub
    Private Sub CreditAccountCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub txtMADMNO_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub txtMADMNO_ValueChanged(sender As Object, e As EventArgs)
        NoItemNameLabel.Text = Lookup("SELECT Ten_vt FROM dmvt WHERE Ma_vt = @p0", txtMADMNO.Text)
        ' The item code is a bound field, so the editors and totals are refreshed after its name
        ' label.
        ShowTotals()
    End Sub
    Private Sub txtMADMNO_Click(sender As Object, e As EventArgs)
        ' A click opens the item list at once.
        txtMADMNO.DroppedDown = True
    End Sub
    Private Sub ImeiCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub ImeiCombo_ValueChanged(sender As Object, e As EventArgs)
        Check_Sua = True : ShowTotals()
    End Sub
    Private Sub LcgtCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub LcgtCombo_ValueChanged(sender As Object, e As EventArgs)
        Check_Sua = True : ShowTotals()
    End Sub
    Private Sub txtHDVAT_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub txtHDVAT_Enter(sender As Object, e As EventArgs)
        sender.SelectAll()
    End Sub
    Private Sub txtMa_tt_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub txtMa_tt_ValueChanged(sender As Object, e As EventArgs)
        Check_Sua = True : ShowTotals()
    End Sub
    Private Sub TxtSoPGH_ValueChanged(sender As Object, e As EventArgs)
        ' Marks the voucher as changed, although this value is neither bound to a line nor saved.
        Check_Sua = True : ShowTotals()
    End Sub
    Private Sub CustomerCodeCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub SubCustomerCodeCombo_KeyDown(sender As Object, e As KeyEventArgs)
        ' Like the main customer box, Enter here only goes on to AccEnterTab, and no value handler
        ' is attached.
        AccEnterTab(e)
    End Sub
End Class
