Imports System.Data.SqlClient
Imports Infragistics.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalesInvoiceForm
    Inherits DevExpress.XtraEditors.XtraForm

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
