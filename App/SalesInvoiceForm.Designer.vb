Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Infragistics.Win.UltraWinEditors
Imports System.Data.SqlClient
Imports Infragistics.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalesInvoiceForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        HeaderLabel = New LabelControl()
        ItemCodeGroup = New GroupControl()
        ItemGroup = New GroupControl()
        DetailGroup = New GroupControl()
        StockGroup = New GroupControl()
        NextItemButton = New SimpleButton()
        OpenItemButton = New SimpleButton()
        PrintButton = New SimpleButton()
        ExitButton = New SimpleButton()
        CustomerCodeLabel = New LabelControl()
        txt_Makh = New GridLookUpEdit()
        CustomerCodeLookUpView = New GridView()
        ItemCodeLabel = New LabelControl()
        ItemCodeLookUp = New GridLookUpEdit()
        ItemCodeLookUpView = New GridView()
        ItemNameLabel = New LabelControl()
        ItemNameEdit = New TextEdit()
        Cmd_View = New SimpleButton()
        ItemGrid = New GridControl()
        ItemGridView = New GridView()
        DocumentNumberLabel = New LabelControl()
        DocumentNumberEdit = New TextEdit()
        DocumentDateLabel = New LabelControl()
        DocumentDateEdit = New TextEdit()
        CategoryLabel = New LabelControl()
        CategoryEdit = New TextEdit()
        NoteLabel = New LabelControl()
        NoteEdit = New TextEdit()
        SequenceEdit = New TextEdit()
        CustomerNameEdit = New TextEdit()
        ContentLabel = New LabelControl()
        ContentEdit = New TextEdit()
        QuantityLabel = New LabelControl()
        txt_Luong = New UltraNumericEditor()
        RawMaterialUnitLabel = New LabelControl()
        VendorPriceLabel = New LabelControl()
        VendorPriceEdit = New TextEdit()
        VendorTotalLabel = New LabelControl()
        VendorTotalEdit = New TextEdit()
        TaxLabel = New LabelControl()
        TaxEdit = New TextEdit()
        VatRateLabel = New LabelControl()
        VatRateEdit = New TextEdit()
        VendorInfoLabel = New LabelControl()
        Txt_ttvnd = New TextEdit()
        DeliveryDateLabel = New LabelControl()
        DeliveryDateEdit = New TextEdit()
        lbl_ma_lh_ban = New LabelControl()
        txt_Ma_lh_ban = New GridLookUpEdit()
        SellerCodeLookUpView = New GridView()
        SellerNameEdit = New TextEdit()
        SellerPhoneLabel = New LabelControl()
        SellerPhoneEdit = New TextEdit()
        lbl_LH_Ben_Mua = New LabelControl()
        BuyerCodeLookUp = New GridLookUpEdit()
        BuyerCodeLookUpView = New GridView()
        BuyerNameEdit = New TextEdit()
        BuyerPhoneLabel = New LabelControl()
        BuyerPhoneEdit = New TextEdit()
        ProcessToDateLabel = New LabelControl()
        ProcessToDateEdit = New TextEdit()
        Cmd_XuLyTonKho = New SimpleButton()
        StockLabel = New LabelControl()
        StockEdit = New TextEdit()
        VendorStockLabel = New LabelControl()
        VendorStockEdit = New TextEdit()
        StockPriceLabel = New LabelControl()
        txt_dgton = New TextEdit()
        SuspendLayout()
        HeaderLabel.Bounds = New Rectangle(12, 8, 600, 22)
        HeaderLabel.Text = "DANH SÁCH HOÁ ĐƠN BÁN HÀNG"
        HeaderLabel.Font = New Font("Tahoma", 11!, FontStyle.Bold)
        ItemCodeGroup.Bounds = New Rectangle(12, 34, 876, 56)
        ItemCodeGroup.Text = "Điều kiện"
        ItemGroup.Bounds = New Rectangle(12, 96, 876, 220)
        ItemGroup.Text = "Danh sách hoá đơn"
        DetailGroup.Bounds = New Rectangle(12, 322, 600, 262)
        DetailGroup.Text = "Chi tiết dòng hoá đơn"
        StockGroup.Bounds = New Rectangle(620, 322, 268, 262)
        StockGroup.Text = "Tồn kho mặt hàng"
        NextItemButton.Bounds = New Rectangle(426, 592, 86, 26)
        NextItemButton.Text = "Dòng sau"
        OpenItemButton.Bounds = New Rectangle(520, 592, 86, 26)
        OpenItemButton.Text = "Xem dòng"
        PrintButton.Bounds = New Rectangle(708, 592, 86, 26)
        PrintButton.Text = "In"
        ExitButton.Bounds = New Rectangle(802, 592, 86, 26)
        ExitButton.Text = "Thoát"
        CustomerCodeLabel.Bounds = New Rectangle(8, 24, 70, 20)
        CustomerCodeLabel.Text = "Khách hàng"
        txt_Makh.Bounds = New Rectangle(80, 22, 120, 21)
        txt_Makh.Properties.View = CustomerCodeLookUpView
        ItemCodeLabel.Bounds = New Rectangle(215, 24, 60, 20)
        ItemCodeLabel.Text = "Mặt hàng"
        ItemCodeLookUp.Bounds = New Rectangle(278, 22, 110, 21)
        ItemCodeLookUp.Properties.View = ItemCodeLookUpView
        ItemNameLabel.Bounds = New Rectangle(395, 24, 55, 20)
        ItemNameLabel.Text = "Tên hàng"
        ItemNameEdit.Bounds = New Rectangle(452, 22, 200, 21)
        Cmd_View.Bounds = New Rectangle(770, 20, 96, 26)
        Cmd_View.Text = "Xem"
        ItemGrid.Dock = DockStyle.Fill
        ItemGrid.MainView = ItemGridView
        DocumentNumberLabel.Bounds = New Rectangle(8, 24, 70, 20)
        DocumentNumberLabel.Text = "Số CT"
        DocumentNumberEdit.Bounds = New Rectangle(80, 22, 110, 21)
        DocumentDateLabel.Bounds = New Rectangle(200, 24, 70, 20)
        DocumentDateLabel.Text = "Ngày CT"
        DocumentDateEdit.Bounds = New Rectangle(272, 22, 110, 21)
        CategoryLabel.Bounds = New Rectangle(396, 24, 70, 20)
        CategoryLabel.Text = "Số HĐ"
        CategoryEdit.Bounds = New Rectangle(468, 22, 120, 21)
        NoteLabel.Bounds = New Rectangle(8, 50, 70, 20)
        NoteLabel.Text = "Diễn giải"
        NoteEdit.Bounds = New Rectangle(80, 48, 302, 21)
        SequenceEdit.Bounds = New Rectangle(468, 48, 50, 21)
        CustomerNameEdit.Bounds = New Rectangle(80, 74, 302, 21)
        ContentLabel.Bounds = New Rectangle(8, 102, 70, 20)
        ContentLabel.Text = "Tên hàng"
        ContentEdit.Bounds = New Rectangle(80, 100, 302, 21)
        QuantityLabel.Bounds = New Rectangle(8, 128, 70, 20)
        QuantityLabel.Text = "Số lượng"
        txt_Luong.Bounds = New Rectangle(80, 126, 110, 21)
        RawMaterialUnitLabel.Bounds = New Rectangle(196, 128, 200, 20)
        RawMaterialUnitLabel.Text = "(số lượng của dòng hàng)"
        VendorPriceLabel.Bounds = New Rectangle(396, 128, 70, 20)
        VendorPriceLabel.Text = "Đơn giá"
        VendorPriceEdit.Bounds = New Rectangle(468, 126, 120, 21)
        VendorTotalLabel.Bounds = New Rectangle(8, 154, 70, 20)
        VendorTotalLabel.Text = "Tiền hàng"
        VendorTotalEdit.Bounds = New Rectangle(80, 152, 110, 21)
        TaxLabel.Bounds = New Rectangle(200, 154, 70, 20)
        TaxLabel.Text = "Thuế GTGT"
        TaxEdit.Bounds = New Rectangle(272, 152, 110, 21)
        VatRateLabel.Bounds = New Rectangle(396, 154, 70, 20)
        VatRateLabel.Text = "Thuế suất"
        VatRateEdit.Bounds = New Rectangle(468, 152, 120, 21)
        VendorInfoLabel.Bounds = New Rectangle(8, 180, 70, 20)
        VendorInfoLabel.Text = "Thanh toán"
        Txt_ttvnd.Bounds = New Rectangle(80, 178, 110, 21)
        DeliveryDateLabel.Bounds = New Rectangle(200, 180, 70, 20)
        DeliveryDateLabel.Text = "Ngày giao"
        DeliveryDateEdit.Bounds = New Rectangle(272, 178, 110, 21)
        lbl_ma_lh_ban.Bounds = New Rectangle(8, 206, 70, 20)
        lbl_ma_lh_ban.Text = "Người bán"
        txt_Ma_lh_ban.Bounds = New Rectangle(80, 204, 110, 21)
        txt_Ma_lh_ban.Properties.View = SellerCodeLookUpView
        SellerNameEdit.Bounds = New Rectangle(196, 204, 186, 21)
        SellerPhoneLabel.Bounds = New Rectangle(396, 206, 70, 20)
        SellerPhoneLabel.Text = "ĐT bán"
        SellerPhoneEdit.Bounds = New Rectangle(468, 204, 120, 21)
        lbl_LH_Ben_Mua.Bounds = New Rectangle(396, 76, 70, 20)
        lbl_LH_Ben_Mua.Text = "Người mua"
        BuyerCodeLookUp.Bounds = New Rectangle(468, 74, 120, 21)
        BuyerCodeLookUp.Properties.View = BuyerCodeLookUpView
        BuyerNameEdit.Bounds = New Rectangle(396, 100, 192, 21)
        BuyerPhoneLabel.Bounds = New Rectangle(8, 232, 70, 20)
        BuyerPhoneLabel.Text = "ĐT người mua"
        BuyerPhoneEdit.Bounds = New Rectangle(80, 230, 110, 21)
        ProcessToDateLabel.Bounds = New Rectangle(8, 24, 80, 20)
        ProcessToDateLabel.Text = "Đến ngày"
        ProcessToDateEdit.Bounds = New Rectangle(90, 22, 100, 21)
        Cmd_XuLyTonKho.Bounds = New Rectangle(90, 50, 100, 26)
        Cmd_XuLyTonKho.Text = "Xử lý tồn kho"
        StockLabel.Bounds = New Rectangle(8, 86, 80, 20)
        StockLabel.Text = "SL tồn"
        StockEdit.Bounds = New Rectangle(90, 84, 160, 21)
        VendorStockLabel.Bounds = New Rectangle(8, 114, 80, 20)
        VendorStockLabel.Text = "Tiền tồn"
        VendorStockEdit.Bounds = New Rectangle(90, 112, 160, 21)
        StockPriceLabel.Bounds = New Rectangle(8, 142, 80, 20)
        StockPriceLabel.Text = "Đơn giá tồn"
        txt_dgton.Bounds = New Rectangle(90, 140, 160, 21)
        ItemCodeGroup.Controls.AddRange(New Control() {CustomerCodeLabel, txt_Makh, ItemCodeLabel, ItemCodeLookUp, ItemNameLabel, ItemNameEdit, Cmd_View})
        ItemGroup.Controls.AddRange(New Control() {ItemGrid})
        DetailGroup.Controls.AddRange(New Control() {DocumentNumberLabel, DocumentNumberEdit, DocumentDateLabel, DocumentDateEdit, CategoryLabel, CategoryEdit, NoteLabel, NoteEdit, SequenceEdit, CustomerNameEdit, ContentLabel, ContentEdit, QuantityLabel, txt_Luong, RawMaterialUnitLabel, VendorPriceLabel, VendorPriceEdit, VendorTotalLabel, VendorTotalEdit, TaxLabel, TaxEdit, VatRateLabel, VatRateEdit, VendorInfoLabel, Txt_ttvnd, DeliveryDateLabel, DeliveryDateEdit, lbl_ma_lh_ban, txt_Ma_lh_ban, SellerNameEdit, SellerPhoneLabel, SellerPhoneEdit, lbl_LH_Ben_Mua, BuyerCodeLookUp, BuyerNameEdit, BuyerPhoneLabel, BuyerPhoneEdit})
        StockGroup.Controls.AddRange(New Control() {ProcessToDateLabel, ProcessToDateEdit, Cmd_XuLyTonKho, StockLabel, StockEdit, VendorStockLabel, VendorStockEdit, StockPriceLabel, txt_dgton})
        ClientSize = New Size(900, 630)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh sách hoá đơn bán hàng"
        Controls.AddRange(New Control() {HeaderLabel, ItemCodeGroup, ItemGroup, DetailGroup, StockGroup, NextItemButton, OpenItemButton, PrintButton, ExitButton})
        Name = "SalesInvoiceForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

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

    Friend WithEvents ItemGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ItemGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RawMaterialUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cmd_View As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ItemNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ItemCodeLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ItemCodeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txt_Makh As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CustomerCodeLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextItemButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Txt_ttvnd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VendorPriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DocumentDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DocumentDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DocumentNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DocumentNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CategoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NoteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SellerPhoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SellerPhoneLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SellerNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_ma_lh_ban As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BuyerNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_LH_Ben_Mua As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BuyerCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents BuyerCodeLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CustomerNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VendorInfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VendorPriceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VendorStockLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VendorStockEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StockLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StockEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContentEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StockPriceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_dgton As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BuyerPhoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BuyerPhoneLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Ma_lh_ban As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents SellerCodeLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StockGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProcessToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProcessToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cmd_XuLyTonKho As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SequenceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CustomerCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DeliveryDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DeliveryDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpenItemButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents VendorTotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VendorTotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TaxLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TaxEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VatRateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VatRateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_Luong As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
