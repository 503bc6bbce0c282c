Imports System.Data.SqlClient
''' <summary>
''' Return-voucher entry form. Its event handlers are attached with AddHandler in the constructor
''' rather than with Handles clauses.
''' </summary>
Public Class VoucherForm
    Dim Da As SqlDataAdapter
    Dim Da_Ct As SqlDataAdapter
    Dim Dt_Ct As DataTable
    Dim Dt_XuatVT As DataTable ' De chua bang chi tiet chung tu xuat vat tu
    Dim cnStr As SqlConnection
    Dim db_Name As String
    Dim db_Location As String
    Dim UserNames As String
    Dim cnDatabase As SqlCommand
    Dim Thanh_Tien As Double, SoTien_Ck As Double
    ''' <summary>
    ''' In VB.NET every name in this list is a String, not only the last one.
    ''' </summary>
    Dim IdLoai, Id_CtRp_Goc, Ma_Ung_Tien_Pass, Id_ChungTu, Id_ChungTu_Hd, Ma_Kh_Hd_Pass As String
    Dim SzSoct As String, SzNgayct As String, Szso_hd As String, Szngay_hd As String, Szlctg As String, SzIdPn As String
    Dim DextNgayct As Date, Dext_Ngay_hd As Date, Dext_Ngay_htoan As Date
    Dim Kiem_Tra_Loi As Boolean
    Dim OptKhongTheoHD, OptTuDongXLDG As Integer

    Public Sub New()
        InitializeComponent()
        ' This must stay after InitializeComponent, because the control fields are Nothing until
        ' then and AddHandler on them would throw a NullReferenceException. Adding a Handles
        ' clause to any of these methods as well would make it run twice per event.
        AddHandler Me.FormClosed, AddressOf VoucherForm_FormClosed
        AddHandler Me.Load, AddressOf VoucherForm_Load
        AddHandler DetailGrid.KeyDown, AddressOf DetailGrid_KeyDown
        AddHandler VoucherDateEdit.KeyDown, AddressOf VoucherDateEdit_KeyDown
        AddHandler VoucherDateEdit.Enter, AddressOf VoucherDateEdit_Enter
        AddHandler VoucherNumberEdit.KeyDown, AddressOf VoucherNumberEdit_KeyDown
        AddHandler VoucherNumberEdit.Enter, AddressOf VoucherNumberEdit_Enter
        AddHandler VoucherTypeEdit.KeyDown, AddressOf VoucherTypeEdit_KeyDown
        AddHandler VoucherTypeEdit.Enter, AddressOf VoucherTypeEdit_Enter
        AddHandler InvoiceDateEdit.KeyDown, AddressOf InvoiceDateEdit_KeyDown
        AddHandler InvoiceDateEdit.Enter, AddressOf InvoiceDateEdit_Enter
        AddHandler InvoiceNumberEdit.KeyDown, AddressOf InvoiceNumberEdit_KeyDown
        AddHandler InvoiceNumberEdit.Enter, AddressOf InvoiceNumberEdit_Enter
        AddHandler AccountingButton.Click, AddressOf AccountingButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ViewButton.Click, AddressOf ViewButton_Click
        AddHandler CustomerNameEdit.KeyDown, AddressOf CustomerNameEdit_KeyDown
        AddHandler PaymentDateEdit.KeyDown, AddressOf PaymentDateEdit_KeyDown
        AddHandler InvoiceNumberLookup.KeyDown, AddressOf InvoiceNumberLookup_KeyDown
        AddHandler DatabaseCombo.KeyDown, AddressOf DatabaseCombo_KeyDown
        AddHandler CustomerCodeLookup.KeyDown, AddressOf CustomerCodeLookup_KeyDown
        AddHandler DebitAccountEdit.KeyDown, AddressOf DebitAccountEdit_KeyDown
        AddHandler CreditAccountEdit.KeyDown, AddressOf CreditAccountEdit_KeyDown
        AddHandler DiscountAccountEdit.KeyDown, AddressOf DiscountAccountEdit_KeyDown
        AddHandler NoInvoiceCheck.CheckedChanged, AddressOf NoInvoiceCheck_CheckedChanged
        AddHandler SerialInvoiceEdit.KeyDown, AddressOf SerialInvoiceEdit_KeyDown
        AddHandler SerialInvoiceEdit.Enter, AddressOf SerialInvoiceEdit_Enter
    End Sub
End Class
