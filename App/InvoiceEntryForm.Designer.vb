Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinToolTip
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InvoiceEntryForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        SttLabel = New Label() : SttEditor = New UltraNumericEditor() : CommandTabs = New UltraTabControl()
        SharedControlsPage = New UltraTabSharedControlsPage() : FirstTabPage = New UltraTabPageControl() : HdKeyLabel = New Label()
        LblMaNghiepVu = New Label() : HdKeyEditor = New UltraTextEditor() : MonthBalanceGroup = New UltraGroupBox()
        MonthDebitTotalEditor = New UltraNumericEditor() : MonthDebitLedgerEditor = New UltraNumericEditor()
        MonthCreditLedgerEditor = New UltraNumericEditor() : MonthCreditTotalEditor = New UltraNumericEditor()
        Txt_sd_madtpnno_thang = New UltraNumericEditor() : MonthPartnerCreditEditor = New UltraNumericEditor()
        MonthDebitAccountEditor = New UltraNumericEditor() : MonthCreditAccountEditor = New UltraNumericEditor() : Cmd_Sodu_Ngay = New UltraGroupBox()
        DayDebitTotalEditor = New UltraNumericEditor() : DayDebitLedgerEditor = New UltraNumericEditor() : DayCreditLedgerEditor = New UltraNumericEditor()
        DayCreditTotalEditor = New UltraNumericEditor() : DayPartnerDebitEditor = New UltraNumericEditor() : DayPartnerCreditEditor = New UltraNumericEditor()
        DayDebitAccountEditor = New UltraNumericEditor() : DayCreditAccountEditor = New UltraNumericEditor() : SecondaryGroup = New UltraGroupBox()
        EurAmountLabel = New Label() : EurAmountEditor = New UltraNumericEditor() : VcPostButton = New UltraButton() : VcRateLabel = New Label()
        LblDG_VC = New Label() : VcUnitAmountEditor = New UltraNumericEditor() : txtPTVC = New UltraTextEditor() : VcTotalLabel = New Label()
        VcTotalEditor = New UltraNumericEditor() : UnitEditor = New UltraComboEditor() : TaxAccountEditor = New UltraTextEditor()
        VatRateEditor = New UltraTextEditor() : DongTotalEditor = New UltraNumericEditor() : ImportTaxEditor = New UltraNumericEditor()
        ImportRateLabel = New Label() : UsdTotalLabel = New Label() : UsdTotalEditor = New UltraNumericEditor() : ExchangeRateLabel = New Label()
        ExchangeRateEditor = New UltraNumericEditor() : DongSettledLabel = New Label() : TxtTTVND_TT = New UltraNumericEditor()
        TaxDongEditor = New UltraNumericEditor() : TaxDongLabel = New Label() : LblTKTHUE = New Label() : VatRateLabel = New Label()
        DongTotalLabel = New Label() : DongUnitPriceLabel = New Label() : DongUnitPriceEditor = New UltraNumericEditor() : TxtLUONG = New UltraNumericEditor()
        QuantityLabel = New Label() : Group01 = New UltraGroupBox() : CoItemNameLabel = New UltraLabel() : CoPartnerNameLabel = New UltraLabel()
        CoDebtorNameLabel = New UltraLabel() : CoAccountNameLabel = New UltraLabel() : NoItemNameLabel = New UltraLabel()
        NoPartnerNameLabel = New UltraLabel() : NoDebtorNameLabel = New UltraLabel() : NoAccountNameLabel = New UltraLabel() : CoItemCodeLabel = New Label()
        LblMAYTCPCO = New Label() : CoDebtorCodeLabel = New Label() : CoAccountCodeLabel = New Label() : NoItemCodeLabel = New Label()
        NoPartnerCodeLabel = New Label() : NoDebtorCodeLabel = New Label() : NoAccountCodeLabel = New Label() : ItemGrid = New UltraGrid()
        VoucherDateEditor = New UltraDateTimeEditor() : InvoiceDateEditor = New UltraDateTimeEditor() : InvoiceSerialEditor = New UltraTextEditor()
        VoucherNumberEditor = New UltraTextEditor() : VoucherCodeLabel = New Label() : DescriptionLabel = New Label() : InvoiceVatLabel = New Label()
        ContractNumberLabel = New Label() : VoucherDateLabel = New Label() : VoucherNumberLabel = New Label() : LblNGAY_HD = New Label()
        InvoiceNumberLabel = New Label() : LblSR_HD = New Label() : TransactionCodeLabel = New Label() : CategoryLabel = New Label()
        TabPage2 = New UltraTabPageControl() : UltraTabPageControl3 = New UltraTabPageControl() : ToolbarsManager = New UltraToolbarsManager()
        DockAreaLeft = New UltraToolbarsDockArea() : _NHAPPS_Toolbars_Dock_Area_Right = New UltraToolbarsDockArea()
        DockAreaBottom = New UltraToolbarsDockArea() : _NHAPPS_Toolbars_Dock_Area_Top = New UltraToolbarsDockArea() : AddressEditor = New UltraTextEditor()
        AddressLabel = New UltraLabel() : TaxCodeEditor = New UltraTextEditor() : LblMS_DN = New UltraLabel() : TxtTENKH = New UltraTextEditor()
        CustomerSubCodeLabel = New UltraLabel() : ClearTextEditor = New UltraTextEditor() : ClearLabel = New UltraLabel() : CboNv_ban = New UltraCombo()
        TransactionCodeCombo = New UltraCombo() : TxtGHICHU = New UltraTextEditor() : LblGhiChu = New UltraLabel() : SalesStaffEditor = New UltraTextEditor()
        SalesStaffLabel = New UltraLabel() : CustomerAddressEditor = New UltraTextEditor() : CustomerAddressLabel = New UltraLabel()
        CustomerEditor = New UltraTextEditor() : CustomerLabel = New UltraLabel() : InvoiceEditor = New UltraTextEditor() : InvoiceLabel = New UltraLabel()
        PaymentMethodEditor = New UltraTextEditor() : LblHTTT = New UltraLabel() : PaymentCodeEditor = New UltraComboEditor()
        PaymentCodeLabel = New UltraLabel() : LoanEditor = New UltraComboEditor() : LoanLabel = New UltraLabel() : ItemNameEditor = New UltraTextEditor()
        ItemNameLabel = New UltraLabel() : RegionCodeCombo = New UltraCombo() : RegionNameEditor = New UltraTextEditor() : RegionCodeLabel = New UltraLabel()
        SalesAgentCodeCombo = New UltraCombo() : SalesAgentNameEditor = New UltraTextEditor() : SalesAgentCodeLabel = New UltraLabel()
        ExportDealerCombo = New UltraCombo() : ImportDealerCombo = New UltraCombo() : ExportDealerNameEditor = New UltraTextEditor()
        ExportDealerLabel = New UltraLabel() : TxtTENDTNHAN = New UltraTextEditor() : ImportDealerLabel = New UltraLabel() : SaveButton = New UltraButton()
        TotalsGroup = New UltraGroupBox() : TotalDiscountEditor = New UltraNumericEditor() : TotalDiscountLabel = New Label()
        TotalPayableEditor = New UltraNumericEditor() : TxtTongTienThue = New UltraNumericEditor() : TotalGoodsEditor = New UltraNumericEditor()
        TotalPayableLabel = New Label() : TotalTaxLabel = New Label() : TotalGoodsLabel = New Label() : ItemSubformGrid = New UltraGrid()
        CustomerNameLabel = New UltraLabel() : CmdQuayLai = New UltraButton() : ParcelCountLabel = New Label() : DiscountVndLabel = New Label()
        DiscountVndEditor = New UltraNumericEditor() : DescriptionCombo = New UltraComboEditor() : DiscountRateLabel = New Label()
        DiscountLabel = New UltraLabel() : DiscountRateEditor = New UltraNumericEditor() : ImportRateEditor = New UltraNumericEditor()
        UltraTabPageControl4 = New UltraTabPageControl() : UltraGroupBox1 = New UltraGroupBox() : CopyButton = New UltraButton()
        PreviewCopyButton = New UltraButton() : CopyHintLabel = New Label() : CopySourceLabel = New Label() : CopyTransactionCodeCombo = New UltraCombo()
        CopyDateEditor = New UltraDateTimeEditor() : CopyTargetLabel = New Label() : CopyLoadButton = New UltraButton()
        CopyCustomerNameEditor = New UltraTextEditor() : CopyCustomerCodeEditor = New UltraTextEditor() : CopyCaptionLabel = New UltraLabel()
        CopyVoucherCombo = New UltraCombo() : Grid_XemCtuCopy = New GridControl() : Grid_XemCtuCopy_View = New GridView() : PreviousLabel = New Label()
        PreviousYearEditor = New UltraTextEditor() : ImeiLabel = New Label() : DebitAccountCombo = New UltraCombo() : txtMADTGT = New UltraCombo()
        DebitYtcpCombo = New UltraCombo() : DebitPartnerCombo = New UltraCombo() : ContractNoCombo = New UltraCombo() : ContractCombo = New UltraCombo()
        TxtMa_CT = New UltraCombo() : TxtLENHSX = New UltraCombo() : ItemCreditCombo = New UltraCombo() : WorkshopCombo = New UltraCombo()
        txtMAYTCPCO = New UltraCombo() : SerialCombo = New UltraCombo() : CreditPartnerCombo = New UltraCombo() : CreditAccountHhCombo = New UltraCombo()
        CreditAccountCombo = New UltraCombo() : txtMADMNO = New UltraCombo() : ImeiCombo = New UltraCombo() : LcgtCombo = New UltraCombo()
        UltraToolTipManager1 = New UltraToolTipManager() : txtHDVAT = New UltraComboEditor() : txtMa_tt = New UltraCombo()
        TxtSoPGH = New UltraCombo() : CustomerCodeCombo = New UltraCombo() : CustomerCodeLabel = New Label() : SubCustomerCodeCombo = New UltraCombo()
        OperationCodeCombo = New UltraCombo()
        SuspendLayout()
        For Each d In {DockAreaLeft, _NHAPPS_Toolbars_Dock_Area_Right, DockAreaBottom, _NHAPPS_Toolbars_Dock_Area_Top}
            d.Size = Size.Empty
        Next
        DockAreaLeft.Dock = DockStyle.Left : _NHAPPS_Toolbars_Dock_Area_Right.Dock = DockStyle.Right : DockAreaBottom.Dock = DockStyle.Bottom : _NHAPPS_Toolbars_Dock_Area_Top.Dock = DockStyle.Top
        CommandTabs.Dock = DockStyle.Fill
        FirstTabPage.Text = "Chứng từ" : TabPage2.Text = "Số dư" : UltraTabPageControl3.Text = "Thông tin khác" : UltraTabPageControl4.Text = "Sao chép chứng từ"
        Dim p = FirstTabPage
        VcRow(p, 8, 8, VoucherCodeLabel, 45, "Mã CT", TxtMa_CT, 70, Nothing, VoucherNumberLabel, 40, "Số CT", VoucherNumberEditor, 110, Nothing, VoucherDateLabel, 50, "Ngày CT", VoucherDateEditor, 100, Nothing,
            TransactionCodeLabel, 75, "Mã giao dịch", TransactionCodeCombo, 70, Nothing, LblMaNghiepVu, 80, "Mã nghiệp vụ", OperationCodeCombo, 80, Nothing, CategoryLabel, 250, "")
        VcRow(p, 8, 34, InvoiceNumberLabel, 45, "Số HĐ", InvoiceEditor, 90, Nothing, LblSR_HD, 45, "Ký hiệu", InvoiceSerialEditor, 70, Nothing, LblNGAY_HD, 50, "Ngày HĐ", InvoiceDateEditor, 100, Nothing,
            InvoiceVatLabel, 50, "Loại HĐ", txtHDVAT, 90, Nothing, InvoiceLabel, 65, "Số phiếu giao", TxtSoPGH, 80, Nothing, ContractNumberLabel, 55, "Hợp đồng", ContractCombo, 90, Nothing, ContractNoCombo, 100, Nothing)
        VcRow(p, 8, 60, CustomerCodeLabel, 65, "Khách hàng", CustomerCodeCombo, 90, Nothing, CustomerSubCodeLabel, 45, "Mã phụ", SubCustomerCodeCombo, 70, Nothing, CustomerNameLabel, 30, "Tên", TxtTENKH, 260, Nothing,
            LblMS_DN, 30, "MST", TaxCodeEditor, 110, Nothing)
        VcRow(p, 8, 86, AddressLabel, 65, "Địa chỉ", AddressEditor, 429, Nothing, LblGhiChu, 50, "Ghi chú", TxtGHICHU, 270, Nothing)
        VcRow(p, 8, 112, DescriptionLabel, 65, "Diễn giải", DescriptionCombo, 429, Nothing, HdKeyLabel, 50, "Tìm số", HdKeyEditor, 110, Nothing, ClearLabel, 50, "Xoá số", ClearTextEditor, 106, Nothing)
        Group01.Bounds = New Rectangle(8, 138, 976, 74) : Group01.Text = "Định khoản (F2: thêm dòng)"
        VcRow(Group01, 8, 18, NoAccountCodeLabel, 45, "TK nợ", DebitAccountCombo, 70, Nothing, NoAccountNameLabel, 120, "", NoDebtorCodeLabel, 40, "ĐT nợ", DebitPartnerCombo, 80, Nothing, NoDebtorNameLabel, 120, "",
            NoPartnerCodeLabel, 40, "ĐTGT", txtMADTGT, 70, Nothing, NoPartnerNameLabel, 100, "", NoItemCodeLabel, 40, "Vật tư", txtMADMNO, 80, Nothing, NoItemNameLabel, 100, "")
        VcRow(Group01, 8, 44, CoAccountCodeLabel, 45, "TK có", CreditAccountCombo, 70, Nothing, CoAccountNameLabel, 120, "", CoDebtorCodeLabel, 40, "ĐT có", CreditPartnerCombo, 80, Nothing, CoDebtorNameLabel, 120, "",
            LblMAYTCPCO, 40, "YTCP", txtMAYTCPCO, 70, Nothing, CoPartnerNameLabel, 100, "", CoItemCodeLabel, 40, "VT có", ItemCreditCombo, 80, Nothing, CoItemNameLabel, 100, "")
        SecondaryGroup.Bounds = New Rectangle(8, 216, 976, 126) : SecondaryGroup.Text = "Dòng hàng"
        VcRow(SecondaryGroup, 8, 18, SttLabel, 30, "STT", SttEditor, 35, Nothing, ItemNameLabel, 55, "Tên hàng", ItemNameEditor, 220, Nothing, UnitEditor, 60, Nothing, QuantityLabel, 55, "Số lượng", TxtLUONG, 70, Nothing,
            DongUnitPriceLabel, 50, "Đơn giá", DongUnitPriceEditor, 90, Nothing, DongTotalLabel, 60, "Thành tiền", DongTotalEditor, 110, Nothing)
        VcRow(SecondaryGroup, 8, 44, VatRateLabel, 60, "Thuế suất", VatRateEditor, 40, Nothing, TaxDongLabel, 55, "Tiền thuế", TaxDongEditor, 90, Nothing, LblTKTHUE, 50, "TK thuế", TaxAccountEditor, 60, Nothing,
            DiscountRateLabel, 40, "% CK", DiscountRateEditor, 40, Nothing, DiscountVndLabel, 50, "Tiền CK", DiscountVndEditor, 90, Nothing, DongSettledLabel, 65, "Thanh toán", TxtTTVND_TT, 110, Nothing)
        VcRow(SecondaryGroup, 8, 70, UsdTotalLabel, 60, "Tiền USD", UsdTotalEditor, 80, Nothing, ExchangeRateLabel, 45, "Tỷ giá", ExchangeRateEditor, 70, Nothing, EurAmountLabel, 55, "Tiền EUR", EurAmountEditor, 70, Nothing,
            ImportRateLabel, 65, "Thuế NK %", ImportRateEditor, 40, Nothing, ImportTaxEditor, 90, Nothing, DiscountLabel, 280, "Enter ở ô Thanh toán: thêm dòng")
        VcRow(SecondaryGroup, 8, 96, LblDG_VC, 70, "Đơn giá VC", VcUnitAmountEditor, 80, Nothing, VcTotalLabel, 50, "Tiền VC", VcTotalEditor, 90, Nothing, VcRateLabel, 40, "PTVC", txtPTVC, 120, Nothing,
            VcPostButton, 150, "Phân bổ vận chuyển")
        ItemGrid.Bounds = New Rectangle(8, 348, 700, 236) : ItemGrid.AllowUserToAddRows = False : ItemSubformGrid.Bounds = New Rectangle(716, 348, 268, 236)
        ItemSubformGrid.AllowUserToAddRows = False : ItemSubformGrid.ReadOnly = True
        TotalsGroup.Bounds = New Rectangle(8, 588, 700, 46) : TotalsGroup.Text = "Tổng cộng"
        VcRow(TotalsGroup, 8, 18, TotalGoodsLabel, 55, "Tiền hàng", TotalGoodsEditor, 105, Nothing, TotalTaxLabel, 55, "Tiền thuế", TxtTongTienThue, 100, Nothing, TotalDiscountLabel, 60, "Chiết khấu", TotalDiscountEditor, 90, Nothing,
            TotalPayableLabel, 65, "Thanh toán", TotalPayableEditor, 110, Nothing)
        VcRow(p, 716, 600, SaveButton, 85, "Lưu (F3)", CmdQuayLai, 85, "Quay lại", PreviousLabel, 30, "Năm", PreviousYearEditor, 40, Nothing)
        p.Controls.AddRange(New Control() {Group01, SecondaryGroup, ItemGrid, ItemSubformGrid, TotalsGroup})
        p = UltraTabPageControl3
        VcRow(p, 8, 8, CustomerLabel, 90, "Người mua hàng", CustomerEditor, 250, Nothing, CustomerAddressLabel, 50, "Địa chỉ", CustomerAddressEditor, 350, Nothing)
        VcRow(p, 8, 34, SalesStaffLabel, 90, "Nhân viên bán", CboNv_ban, 90, Nothing, SalesStaffEditor, 156, Nothing, LblHTTT, 50, "HTTT", PaymentMethodEditor, 120, Nothing, PaymentCodeLabel, 50, "Mã TT", PaymentCodeEditor, 80, Nothing,
            LoanLabel, 40, "Vay", LoanEditor, 80, Nothing)
        VcRow(p, 8, 60, RegionCodeLabel, 90, "Khu vực", RegionCodeCombo, 90, Nothing, RegionNameEditor, 156, Nothing, SalesAgentCodeLabel, 50, "Đại lý", SalesAgentCodeCombo, 90, Nothing, SalesAgentNameEditor, 200, Nothing)
        VcRow(p, 8, 86, ExportDealerLabel, 90, "Đơn vị giao", ExportDealerCombo, 90, Nothing, ExportDealerNameEditor, 156, Nothing, ImportDealerLabel, 50, "Đơn vị nhận", ImportDealerCombo, 90, Nothing, TxtTENDTNHAN, 200, Nothing)
        VcRow(p, 8, 112, ImeiLabel, 90, "Serial / IMEI", SerialCombo, 90, Nothing, ImeiCombo, 156, Nothing)
        VcRow(p, 8, 138, ParcelCountLabel, 90, "Chi tiết khác", WorkshopCombo, 80, Nothing, TxtLENHSX, 80, Nothing, DebitYtcpCombo, 80, Nothing, txtMa_tt, 80, Nothing, LcgtCombo, 80, Nothing, CreditAccountHhCombo, 80, Nothing)
        For Each t In {(WorkshopCombo, "Kho"), (TxtLENHSX, "Lệnh sản xuất"), (DebitYtcpCombo, "Vụ việc / yếu tố chi phí nợ"), (txtMa_tt, "Mã tiếp thị"), (LcgtCombo, "Loại chi phí giá thành"), (CreditAccountHhCombo, "TK có hàng hoá")}
            UltraToolTipManager1.SetToolTip(t.Item1, t.Item2)
        Next
        MonthBalanceGroup.Bounds = New Rectangle(8, 8, 480, 130) : MonthBalanceGroup.Text = "Trong tháng"
        Cmd_Sodu_Ngay.Bounds = New Rectangle(496, 8, 480, 130) : Cmd_Sodu_Ngay.Text = "Trong ngày"
        Dim caps = {"PS nợ TK nợ", "PS có TK nợ", "PS nợ TK có", "PS có TK có", "Dư ĐT nợ", "Dư ĐT có", "Dư TK nợ", "Dư TK có"}
        For Each g In {(MonthBalanceGroup, New Control() {MonthDebitTotalEditor, MonthDebitLedgerEditor, MonthCreditLedgerEditor, MonthCreditTotalEditor, Txt_sd_madtpnno_thang, MonthPartnerCreditEditor, MonthDebitAccountEditor, MonthCreditAccountEditor}),
                       (Cmd_Sodu_Ngay, New Control() {DayDebitTotalEditor, DayDebitLedgerEditor, DayCreditLedgerEditor, DayCreditTotalEditor, DayPartnerDebitEditor, DayPartnerCreditEditor, DayDebitAccountEditor, DayCreditAccountEditor})}
            For i = 0 To 7
                g.Item2(i).Bounds = New Rectangle(110 + (i Mod 2) * 240, 20 + (i \ 2) * 26, 120, 20) : g.Item2(i).Enabled = False
                Dim l As New Label With {.Text = caps(i), .Bounds = New Rectangle(8 + (i Mod 2) * 240, 23 + (i \ 2) * 26, 100, 20)}
                g.Item1.Controls.AddRange({l, g.Item2(i)})
            Next
        Next
        TabPage2.Controls.AddRange(New Control() {MonthBalanceGroup, Cmd_Sodu_Ngay})
        UltraGroupBox1.Bounds = New Rectangle(8, 8, 976, 76) : UltraGroupBox1.Text = "Chứng từ nguồn"
        VcRow(UltraGroupBox1, 8, 18, CopyCaptionLabel, 45, "Mã CT", CopyTransactionCodeCombo, 70, Nothing, CopyHintLabel, 70, "Khách hàng", CopyCustomerCodeEditor, 90, Nothing, CopyCustomerNameEditor, 200, Nothing,
            CopySourceLabel, 45, "Số CT", CopyVoucherCombo, 120, Nothing, CopyLoadButton, 80, "Nạp", PreviewCopyButton, 80, "Xem")
        VcRow(UltraGroupBox1, 8, 46, CopyTargetLabel, 115, "Ngày chứng từ mới", CopyDateEditor, 100, Nothing, CopyButton, 120, "Sao chép")
        Grid_XemCtuCopy.MainView = Grid_XemCtuCopy_View : Grid_XemCtuCopy.Bounds = New Rectangle(8, 90, 976, 540)
        UltraTabPageControl4.Controls.AddRange(New Control() {UltraGroupBox1, Grid_XemCtuCopy})
        CommandTabs.Controls.AddRange(New Control() {SharedControlsPage, FirstTabPage, TabPage2, UltraTabPageControl3, UltraTabPageControl4}) ' the shared page goes under the pages' controls
        txtHDVAT.Items.AddRange(New Object() {"Hoá đơn GTGT", "Hoá đơn bán hàng", "Không hoá đơn"})
        ClientSize = New Size(1000, 690)
        Controls.AddRange(New Control() {CommandTabs, DockAreaLeft, _NHAPPS_Toolbars_Dock_Area_Right, DockAreaBottom, _NHAPPS_Toolbars_Dock_Area_Top})
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Name = "InvoiceEntryForm"
        Text = "Nhập hoá đơn mua bán"
        ResumeLayout(False)
    End Sub

    Friend WithEvents SttLabel As System.Windows.Forms.Label
    Friend WithEvents SttEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents CommandTabs As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents SharedControlsPage As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents FirstTabPage As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents HdKeyLabel As System.Windows.Forms.Label
    Friend WithEvents LblMaNghiepVu As System.Windows.Forms.Label
    Friend WithEvents HdKeyEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents MonthBalanceGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents MonthDebitTotalEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents MonthDebitLedgerEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents MonthCreditLedgerEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents MonthCreditTotalEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Txt_sd_madtpnno_thang As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents MonthPartnerCreditEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents MonthDebitAccountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents MonthCreditAccountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Cmd_Sodu_Ngay As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents DayDebitTotalEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents DayDebitLedgerEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents DayCreditLedgerEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents DayCreditTotalEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents DayPartnerDebitEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents DayPartnerCreditEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents DayDebitAccountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents DayCreditAccountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents SecondaryGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents EurAmountLabel As System.Windows.Forms.Label
    Friend WithEvents EurAmountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents VcPostButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents VcRateLabel As System.Windows.Forms.Label
    Friend WithEvents LblDG_VC As System.Windows.Forms.Label
    Friend WithEvents VcUnitAmountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtPTVC As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents VcTotalLabel As System.Windows.Forms.Label
    Friend WithEvents VcTotalEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UnitEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TaxAccountEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents VatRateEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents DongTotalEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ImportTaxEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ImportRateLabel As System.Windows.Forms.Label
    Friend WithEvents UsdTotalLabel As System.Windows.Forms.Label
    Friend WithEvents UsdTotalEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ExchangeRateLabel As System.Windows.Forms.Label
    Friend WithEvents ExchangeRateEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents DongSettledLabel As System.Windows.Forms.Label
    Friend WithEvents TxtTTVND_TT As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TaxDongEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TaxDongLabel As System.Windows.Forms.Label
    Friend WithEvents LblTKTHUE As System.Windows.Forms.Label
    Friend WithEvents VatRateLabel As System.Windows.Forms.Label
    Friend WithEvents DongTotalLabel As System.Windows.Forms.Label
    Friend WithEvents DongUnitPriceLabel As System.Windows.Forms.Label
    Friend WithEvents DongUnitPriceEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtLUONG As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents QuantityLabel As System.Windows.Forms.Label
    Friend WithEvents Group01 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents CoItemNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CoPartnerNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CoDebtorNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CoAccountNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents NoItemNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents NoPartnerNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents NoDebtorNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents NoAccountNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CoItemCodeLabel As System.Windows.Forms.Label
    Friend WithEvents LblMAYTCPCO As System.Windows.Forms.Label
    Friend WithEvents CoDebtorCodeLabel As System.Windows.Forms.Label
    Friend WithEvents CoAccountCodeLabel As System.Windows.Forms.Label
    Friend WithEvents NoItemCodeLabel As System.Windows.Forms.Label
    Friend WithEvents NoPartnerCodeLabel As System.Windows.Forms.Label
    Friend WithEvents NoDebtorCodeLabel As System.Windows.Forms.Label
    Friend WithEvents NoAccountCodeLabel As System.Windows.Forms.Label
    Friend WithEvents ItemGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents VoucherDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents InvoiceDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents InvoiceSerialEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents VoucherNumberEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents VoucherCodeLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents InvoiceVatLabel As System.Windows.Forms.Label
    Friend WithEvents ContractNumberLabel As System.Windows.Forms.Label
    Friend WithEvents VoucherDateLabel As System.Windows.Forms.Label
    Friend WithEvents VoucherNumberLabel As System.Windows.Forms.Label
    Friend WithEvents LblNGAY_HD As System.Windows.Forms.Label
    Friend WithEvents InvoiceNumberLabel As System.Windows.Forms.Label
    Friend WithEvents LblSR_HD As System.Windows.Forms.Label
    Friend WithEvents TransactionCodeLabel As System.Windows.Forms.Label
    Friend WithEvents CategoryLabel As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ToolbarsManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents DockAreaLeft As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _NHAPPS_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents DockAreaBottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _NHAPPS_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents AddressEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents AddressLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TaxCodeEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblMS_DN As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTENKH As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CustomerSubCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ClearTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ClearLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CboNv_ban As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TransactionCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TxtGHICHU As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGhiChu As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SalesStaffEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents SalesStaffLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CustomerAddressEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CustomerAddressLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CustomerEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CustomerLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents InvoiceEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents InvoiceLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PaymentMethodEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblHTTT As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PaymentCodeEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents PaymentCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LoanEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LoanLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ItemNameEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ItemNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RegionCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents RegionNameEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents RegionCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SalesAgentCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents SalesAgentNameEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents SalesAgentCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExportDealerCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ImportDealerCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ExportDealerNameEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ExportDealerLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTENDTNHAN As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ImportDealerLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SaveButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TotalsGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TotalDiscountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TotalDiscountLabel As System.Windows.Forms.Label
    Friend WithEvents TotalPayableEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtTongTienThue As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TotalGoodsEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TotalPayableLabel As System.Windows.Forms.Label
    Friend WithEvents TotalTaxLabel As System.Windows.Forms.Label
    Friend WithEvents TotalGoodsLabel As System.Windows.Forms.Label
    Friend WithEvents ItemSubformGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents CustomerNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CmdQuayLai As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ParcelCountLabel As System.Windows.Forms.Label
    Friend WithEvents DiscountVndLabel As System.Windows.Forms.Label
    Friend WithEvents DiscountVndEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents DescriptionCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents DiscountRateLabel As System.Windows.Forms.Label
    Friend WithEvents DiscountLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DiscountRateEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ImportRateEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents CopyButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PreviewCopyButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CopyHintLabel As System.Windows.Forms.Label
    Friend WithEvents CopySourceLabel As System.Windows.Forms.Label
    Friend WithEvents CopyTransactionCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CopyDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents CopyTargetLabel As System.Windows.Forms.Label
    Friend WithEvents CopyLoadButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CopyCustomerNameEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CopyCustomerCodeEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CopyCaptionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CopyVoucherCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Grid_XemCtuCopy As DevExpress.XtraGrid.GridControl
    Friend WithEvents Grid_XemCtuCopy_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PreviousLabel As System.Windows.Forms.Label
    Friend WithEvents PreviousYearEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ImeiLabel As System.Windows.Forms.Label
    Friend WithEvents DebitAccountCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtMADTGT As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents DebitYtcpCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents DebitPartnerCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ContractNoCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ContractCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TxtMa_CT As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TxtLENHSX As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ItemCreditCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents WorkshopCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtMAYTCPCO As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents SerialCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CreditPartnerCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CreditAccountHhCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CreditAccountCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents txtMADMNO As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ImeiCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents LcgtCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents txtHDVAT As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtMa_tt As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TxtSoPGH As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CustomerCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CustomerCodeLabel As System.Windows.Forms.Label
    Friend WithEvents SubCustomerCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents OperationCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
End Class
