Imports System.Data.SqlClient
Public NotInheritable Class SalesInvoiceForm
    Dim con As SqlConnection

    Dim Ma_Dvcs As String
    Dim Ma_Kho As String
    Dim Ma_Ct As String

    Dim Ma_Lo_Xn As String

    Dim Flag_QLy_Lo_Vi_Tri As String
    Dim Flag_QLy_Serial As String
    Dim Flag_QLy_Hang_Can_Nhat As String

    Dim F_Ngoai_Te As String
    Dim F_So_Nt As String

    Dim strqrý As String

    Dim Ma_kh_Default As String
    Dim Ma_dh_Default As String
    Dim Ma_Kh As String
    Dim Ma_Dm As String
    Dim So_Ct As String
    Dim Ngay_Ct As String
    Dim Ma_Lh_Ban As String
    Dim Ma_Lh_Mua As String
    Dim Ghi_Chu As String

    Dim Da As SqlDataAdapter
    Dim Dt_Ma_Kho As DataTable = New DataTable()
    Dim Dt_View As DataTable = New DataTable()

    Dim Sach_Tot_Kho As Integer
    Dim Sach_Canh_Bao_Kho As Integer

    Dim So_Luong1 As Double
    Dim Tien1 As Double
    Dim Don_Gia1 As Double
    Dim Thue1 As Double
    Dim Ts_Gtgt1 As Double
    Dim Tt_Thanh_Toan1 As Double
    Dim Ton_Ck As Double
    Dim Vnd_Ton_Ck As Double
    Dim Dg_Ton As Double
    Dim So_Luong2 As Double
    Dim Tien2 As Double
    Dim Tu_Ngay As DateTime
    Dim Den_Ngay As DateTime

    Dim Dt_ma_dm As DataTable

    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosing, AddressOf ResetForm
        AddHandler Me.KeyDown, AddressOf NextItemClick
        AddHandler Me.Load, AddressOf LoadForm
        AddHandler ItemGrid.KeyDown, AddressOf ResetForm
        AddHandler Cmd_View.Click, AddressOf ViewClick
        AddHandler PrintButton.Click, AddressOf PrintClick
        AddHandler ExitButton.Click, AddressOf ResetForm
        AddHandler ItemNameEdit.KeyDown, AddressOf PrintClick
        AddHandler ItemCodeLookUp.KeyDown, AddressOf LoadForm
        AddHandler txt_Makh.KeyDown, AddressOf CustomerCodeKeyDown
        AddHandler NextItemButton.Click, AddressOf NextItemClick
        AddHandler Txt_ttvnd.KeyDown, AddressOf VendorInfoKeyDown
        AddHandler Txt_ttvnd.EditValueChanged, AddressOf CustomerNameChanged
        AddHandler VendorPriceEdit.KeyDown, AddressOf VendorPriceKeyDown
        AddHandler VendorPriceEdit.EditValueChanged, AddressOf CustomerCodeKeyDown
        AddHandler DocumentDateEdit.KeyDown, AddressOf DocumentDateChanged
        AddHandler DocumentNumberEdit.KeyDown, AddressOf DocumentNumberKeyDown
        AddHandler CategoryEdit.KeyDown, AddressOf VendorTotalChanged
        AddHandler NoteEdit.KeyDown, AddressOf NoteKeyDown
        AddHandler SellerPhoneEdit.KeyDown, AddressOf OpenItemClick
        AddHandler SellerNameEdit.KeyDown, AddressOf ViewClick
        AddHandler BuyerNameEdit.KeyDown, AddressOf BuyerNameKeyDown
        AddHandler BuyerCodeLookUp.KeyDown, AddressOf BuyerCodeKeyDown
        AddHandler CustomerNameEdit.KeyDown, AddressOf CustomerNameChanged
        AddHandler ContentEdit.KeyDown, AddressOf ContentKeyDown
        AddHandler BuyerPhoneEdit.KeyDown, AddressOf BuyerPhoneChanged
        AddHandler txt_Ma_lh_ban.KeyDown, AddressOf ProcessStockClick
        AddHandler Cmd_XuLyTonKho.Click, AddressOf ProcessStockClick
        AddHandler DeliveryDateEdit.KeyDown, AddressOf DeliveryDateKeyDown
        AddHandler OpenItemButton.Click, AddressOf OpenItemClick
        AddHandler VendorTotalEdit.KeyDown, AddressOf VendorTotalKeyDown
        AddHandler VendorTotalEdit.EditValueChanged, AddressOf VendorTotalChanged
        AddHandler TaxEdit.KeyDown, AddressOf TaxKeyDown
        AddHandler TaxEdit.EditValueChanged, AddressOf NoteKeyDown
        AddHandler VatRateEdit.KeyDown, AddressOf VatRateKeyDown
        AddHandler VatRateEdit.EditValueChanged, AddressOf BuyerPhoneChanged
        AddHandler txt_Luong.KeyDown, AddressOf QuantityKeyDown
        AddHandler txt_Luong.ValueChanged, AddressOf DocumentDateChanged
    End Sub
End Class
