''' <summary>
''' This part is NotInheritable and the designer part is Partial. Both parts make up one class, so
''' the whole form cannot be subclassed.
''' </summary>
Public NotInheritable Class InvoiceEntryForm

    ''' <summary>
    ''' Seven groups of four Doubles, each group with H1, H2, VIP_H1 and VIP_H2 forms. All of them
    ''' start at 0 when the form is created.
    ''' </summary>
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
    ''' <summary>
    ''' In VB.NET one As clause covers every name in the list, so all ten are Double and start at 0.
    ''' The same holds for every multi-name Dim below.
    ''' </summary>
    Dim Va_So_Lieu_01, Va_So_Lieu_02, Va_So_Lieu_03, Va_So_Lieu_04, Va_So_Lieu_05, Va_So_Lieu_06, Va_So_Lieu_07, Va_So_Lieu_08, Va_So_Lieu_09, Va_So_Lieu_10 As Double
    Dim Va_So_Lieu_11, Va_So_Lieu_12, Va_So_Lieu_13, Va_So_Lieu_14, Va_So_Lieu_15, Va_So_Lieu_16, Va_So_Lieu_17, Va_So_Lieu_18, Va_So_Lieu_19 As Double

    ''' <summary>
    ''' Every name in these lists is a String. Class-level strings start as Nothing until assigned.
    ''' </summary>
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
    ''' Date is the VB name for System.DateTime, so Vangay and Check_Str hold the same type and
    ''' compare directly. When unset they hold DateTime.MinValue, never Nothing.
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
    ''' <summary>
    ''' sc is not added to components, so the Dispose override does not release it.
    ''' </summary>
    Private sc As SqlClient.SqlConnection
    ''' <summary>
    ''' SqlCommandBuilder derives INSERT, UPDATE and DELETE commands from its adapter's
    ''' SelectCommand. That select must return a primary key or unique column, or the update and
    ''' delete commands cannot be generated.
    ''' </summary>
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
    ''' Class-level Booleans start False, so every flag here is off until code sets it.
    ''' </summary>
    Dim Check_Nhap, Check_Sua, Check_Xoa, Check_Them As Boolean
    Dim Check_first, Check_Clear_Data, Check_FIND_INV, Check_Preview, Check_In, Check_Save, Check_New, Check_Next, Check_Delete, Check_Nhieu_Loc_Hd, Check_Them_Nhanh, Check_Copy As Boolean
    Dim Check_Sua_Ngay_hoa_HD_VAT, Check_Thay_Doi_PTTT, Check_Thay_Doi_Thue_Suat, Check_Thay_Doi_Khach_Hang, check_Khai_bao_SO_DU As Boolean
    Dim VaDK_NGTE, CheckNhaphang, UntXPhaitrave_IMEI As Boolean
    Dim Check_Co_25, Check_Co_26, Check_Co_27, Check_Co_28, Check_Co_29, Check_Co_30, Check_Co_31, Check_Co_32, Check_Co_33, Check_Co_34, Check_Co_35, Check_Co_36 As Boolean
    Dim SC_code_HC, Va_NguonThem, Va_MA_VV_NO, Va_MA_TODOANH_NO, Va_MA_VV_CO, Va_MA_TODOANH_CO, Vg_ex_code, Vg_ex_ma_cai As String
    ''' <summary>
    ''' These are public fields, so other code can set them at any time. No property logic runs on
    ''' assignment.
    ''' </summary>
    Public _isReadOnly As Boolean
    Public _isLoaded As Boolean
    Private dn_Phu As SqlClient.SqlDataAdapter
    Public _statusText As String

    ''' <summary>
    ''' Builds the designer controls, then wires every handler by hand. The controls are declared
    ''' WithEvents, so also adding a Handles clause for the same event would attach that handler
    ''' twice and make it run twice.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.Load, AddressOf InvoiceEntryForm_Load
        ' FormClosing runs before the form closes, and its handler can keep the form open by
        ' setting e.Cancel.
        AddHandler Me.FormClosing, AddressOf InvoiceEntryForm_FormClosing
        ' The form's own KeyDown sees keys pressed in child controls only when KeyPreview is True.
        ' Otherwise only the focused control receives them.
        AddHandler Me.KeyDown, AddressOf InvoiceEntryForm_KeyDown
        ' Every control handler below needs InitializeComponent to have run first, because that
        ' call creates the controls. Placed above it, AddHandler would read a control field that
        ' is still Nothing and throw NullReferenceException.
        AddHandler HdKeyEditor.KeyDown, AddressOf HdKeyEditor_KeyDown
        AddHandler HdKeyEditor.Enter, AddressOf HdKeyEditor_Enter
        AddHandler EurAmountEditor.KeyDown, AddressOf EurAmountEditor_KeyDown
        AddHandler VcPostButton.Click, AddressOf VcPostButton_Click
        AddHandler VcUnitAmountEditor.KeyDown, AddressOf VcUnitAmountEditor_KeyDown
        ' Editors wired for both KeyDown and ValueChanged also react to code. ValueChanged fires
        ' when Value is assigned in code, not only when the user types, so filling these editors
        ' from code runs the same handlers.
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
        ' SaveButton and CmdQuayLai have Enter and Leave handlers as well as Click. Tabbing focus
        ' through them runs code even without a click.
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
        ' Click is wired on txtMADMNO along with KeyDown and ValueChanged, so a mouse click in the
        ' combo runs its own handler.
        AddHandler txtMADMNO.Click, AddressOf txtMADMNO_Click
        AddHandler ImeiCombo.KeyDown, AddressOf ImeiCombo_KeyDown
        AddHandler ImeiCombo.ValueChanged, AddressOf ImeiCombo_ValueChanged
        AddHandler LcgtCombo.KeyDown, AddressOf LcgtCombo_KeyDown
        AddHandler LcgtCombo.ValueChanged, AddressOf LcgtCombo_ValueChanged
        AddHandler txtHDVAT.KeyDown, AddressOf txtHDVAT_KeyDown
        AddHandler txtHDVAT.Enter, AddressOf txtHDVAT_Enter
        AddHandler txtMa_tt.KeyDown, AddressOf txtMa_tt_KeyDown
        AddHandler txtMa_tt.ValueChanged, AddressOf txtMa_tt_ValueChanged
        ' Only ValueChanged is wired for TxtSoPGH, so keys typed in it have no handler of their
        ' own here.
        AddHandler TxtSoPGH.ValueChanged, AddressOf TxtSoPGH_ValueChanged
        AddHandler CustomerCodeCombo.KeyDown, AddressOf CustomerCodeCombo_KeyDown
        AddHandler CustomerCodeCombo.ValueChanged, AddressOf CustomerCodeCombo_ValueChanged
        AddHandler SubCustomerCodeCombo.KeyDown, AddressOf SubCustomerCodeCombo_KeyDown
        AddHandler OperationCodeCombo.KeyDown, AddressOf OperationCodeCombo_KeyDown
    End Sub
End Class
