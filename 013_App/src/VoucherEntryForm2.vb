Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Public NotInheritable Class VoucherEntryForm2
    Dim da As SqlDataAdapter


    Dim dt As DataTable


    Dim cnnc As SqlConnection
    Dim Tien_Hang_Truoc_KC1, Tien_Hang_KC1, Tien_Hang_Sau_KC1 As Double
    Dim Tien_Hang_Truoc_KC2, Tien_Hang_KC2, Tien_Hang_Sau_KC2 As Double
    Dim Tien_He_Thong, Thue_Suat, Tien_Thue, Tong_Thanh_Toan, Tien_Khac As Double

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf VoucherEntryForm2_Load
        AddHandler DebitAccountLookup1.KeyDown, AddressOf DebitAccountLookup1_KeyDown
        AddHandler CreditAccountLookup1.KeyDown, AddressOf CreditAccountLookup1_KeyDown
        AddHandler TxtTienhang1.KeyDown, AddressOf TxtTienhang1_KeyDown
        AddHandler TxtTienhang1.Enter, AddressOf TxtTienhang1_Enter
        AddHandler TxtTienhang1.EditValueChanged, AddressOf TxtTienhang1_EditValueChanged
        AddHandler DiscountRate1.KeyDown, AddressOf DiscountRate1_KeyDown
        AddHandler DiscountRate1.EditValueChanged, AddressOf DiscountRate1_EditValueChanged
        AddHandler DiscountRate1.Enter, AddressOf DiscountRate1_Enter
        AddHandler DiscountAmount1.KeyDown, AddressOf DiscountAmount1_KeyDown
        AddHandler DiscountAmount1.EditValueChanged, AddressOf DiscountAmount1_EditValueChanged
        AddHandler DiscountAmount1.Enter, AddressOf DiscountAmount1_Enter
        AddHandler GoodsAfterDiscount1.KeyDown, AddressOf GoodsAfterDiscount1_KeyDown
        AddHandler GoodsAfterDiscount1.EditValueChanged, AddressOf GoodsAfterDiscount1_EditValueChanged
        AddHandler GoodsAfterDiscount1.Enter, AddressOf GoodsAfterDiscount1_Enter
        AddHandler VatRate.KeyDown, AddressOf VatRate_KeyDown
        AddHandler VatRate.EditValueChanged, AddressOf VatRate_EditValueChanged
        AddHandler VatRate.Enter, AddressOf VatRate_Enter
        AddHandler TotalTax.KeyDown, AddressOf TotalTax_KeyDown
        AddHandler TotalTax.Enter, AddressOf TotalTax_Enter
        AddHandler TotalTax.EditValueChanged, AddressOf TotalTax_EditValueChanged
        AddHandler GrandTotal.KeyDown, AddressOf GrandTotal_KeyDown
        AddHandler GrandTotal.EditValueChanged, AddressOf GrandTotal_EditValueChanged
        AddHandler GrandTotal.Enter, AddressOf GrandTotal_Enter
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler DescriptionEdit1.KeyDown, AddressOf DescriptionEdit1_KeyDown
        AddHandler DescriptionEdit2.KeyDown, AddressOf DescriptionEdit2_KeyDown
        AddHandler GoodsAfterDiscountEdit2.KeyDown, AddressOf GoodsAfterDiscountEdit2_KeyDown
        AddHandler DiscountAmountEdit2.KeyDown, AddressOf DiscountAmountEdit2_KeyDown
        AddHandler DiscountRateEdit2.KeyDown, AddressOf DiscountRateEdit2_KeyDown
        AddHandler GoodsAmountEdit2.KeyDown, AddressOf GoodsAmountEdit2_KeyDown
        AddHandler CreditAccountLookup2.KeyDown, AddressOf CreditAccountLookup2_KeyDown
        AddHandler DebitAccountLookup2.KeyDown, AddressOf DebitAccountLookup2_KeyDown
    End Sub
End Class
