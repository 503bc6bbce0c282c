Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductEntryForm2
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New LabelControl() : DetailGroup = New GroupControl() : CodeLabel = New LabelControl() : ContractLookup = New GridLookUpEdit() : ContractLookupView = New GridView() : ContractNameLabel = New LabelControl()
        ContractNumberLabel = New LabelControl() : ContractNumberEdit = New TextEdit() : ContractDateLabel = New LabelControl() : ContractDateEdit = New TextEdit()
        CustomerCodeLabel = New LabelControl() : CustomerCodeEdit = New TextEdit() : CustomerNameLabel = New LabelControl()
        ProductCodeLabel = New LabelControl() : ProductLookup = New GridLookUpEdit() : ProductLookupView = New GridView() : ProductNameLabel = New LabelControl() : UnitLabel = New LabelControl()
        QuantityLabel = New LabelControl() : QuantityEdit = New TextEdit() : PriceLabel = New LabelControl() : PriceEdit = New TextEdit() : AmountLabel = New LabelControl() : AmountEdit = New TextEdit()
        CaptionLabelEight = New LabelControl() : ProductDetailGrid = New GridControl() : ProductDetailView = New GridView() : NextButton = New SimpleButton() : SaveButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10) : TitleLabel.Text = "NHẬP SẢN PHẨM THEO HỢP ĐỒNG" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        DetailGroup.Bounds = New Rectangle(12, 36, 600, 162)
        CodeLabel.Location = New Point(10, 28) : CodeLabel.Text = "Hợp đồng" : ContractLookup.Bounds = New Rectangle(100, 25, 100, 20) : ContractLookup.Properties.View = ContractLookupView : ContractNameLabel.Location = New Point(210, 28)
        ContractNumberLabel.Location = New Point(10, 54) : ContractNumberLabel.Text = "Số HĐ" : ContractNumberEdit.Bounds = New Rectangle(100, 51, 100, 20)
        ContractDateLabel.Location = New Point(210, 54) : ContractDateLabel.Text = "Ngày HĐ" : ContractDateEdit.Bounds = New Rectangle(270, 51, 100, 20)
        CustomerCodeLabel.Location = New Point(10, 80) : CustomerCodeLabel.Text = "Khách hàng" : CustomerCodeEdit.Bounds = New Rectangle(100, 77, 100, 20) : CustomerNameLabel.Location = New Point(210, 80)
        ProductCodeLabel.Location = New Point(10, 106) : ProductCodeLabel.Text = "Sản phẩm" : ProductLookup.Bounds = New Rectangle(100, 103, 100, 20) : ProductLookup.Properties.View = ProductLookupView
        ProductNameLabel.Location = New Point(210, 106) : UnitLabel.Location = New Point(500, 106)
        QuantityLabel.Location = New Point(10, 132) : QuantityLabel.Text = "Số lượng" : QuantityEdit.Bounds = New Rectangle(100, 129, 100, 20)
        PriceLabel.Location = New Point(210, 132) : PriceLabel.Text = "Đơn giá" : PriceEdit.Bounds = New Rectangle(270, 129, 100, 20)
        AmountLabel.Location = New Point(380, 132) : AmountLabel.Text = "Thành tiền" : AmountEdit.Bounds = New Rectangle(450, 129, 130, 20)
        DetailGroup.Controls.AddRange(New Control() {CodeLabel, ContractLookup, ContractNameLabel, ContractNumberLabel, ContractNumberEdit, ContractDateLabel, ContractDateEdit, CustomerCodeLabel, CustomerCodeEdit, CustomerNameLabel,
                                                     ProductCodeLabel, ProductLookup, ProductNameLabel, UnitLabel, QuantityLabel, QuantityEdit, PriceLabel, PriceEdit, AmountLabel, AmountEdit})
        CaptionLabelEight.Location = New Point(12, 204) : CaptionLabelEight.Text = "Enter trên lưới: sửa dòng; Delete: xoá dòng"
        ProductDetailGrid.Bounds = New Rectangle(12, 224, 600, 180) : ProductDetailGrid.MainView = ProductDetailView : ProductDetailView.OptionsBehavior.Editable = False
        NextButton.Bounds = New Rectangle(352, 412, 80, 26) : NextButton.Text = "Tiếp"
        SaveButton.Bounds = New Rectangle(442, 412, 80, 26) : SaveButton.Text = "Lưu"
        ExitButton.Bounds = New Rectangle(532, 412, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(624, 448)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Nhập sản phẩm theo hợp đồng"
        Controls.AddRange(New Control() {TitleLabel, DetailGroup, CaptionLabelEight, ProductDetailGrid, NextButton, SaveButton, ExitButton})
        Name = "ProductEntryForm2"
        ResumeLayout(False)
    End Sub

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductDetailGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ProductDetailView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CaptionLabelEight As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AmountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PriceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProductNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ContractLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProductLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ProductLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CustomerNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractNumberEdit As DevExpress.XtraEditors.TextEdit
End Class
