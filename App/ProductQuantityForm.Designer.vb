Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductQuantityForm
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
        TitleLabel = New LabelControl() : MonthLabel = New LabelControl() : PhaseLabel = New LabelControl() : DetailGroup = New GroupControl()
        TargetNameLabel = New LabelControl() : TargetCodeLookUp = New GridLookUpEdit() : TargetCodeView = New GridView() : LabelControl5 = New LabelControl()
        ProductCodeLabel = New LabelControl() : ProductCodeLookUp = New GridLookUpEdit() : ProductCodeView = New GridView() : ProductNameLabel = New LabelControl() : ProductUnitLabel = New LabelControl()
        QuantityLabel = New LabelControl() : QuantityEdit = New TextEdit() : PriceLabel = New LabelControl() : PriceEdit = New TextEdit() : AmountLabel = New LabelControl() : AmountEdit = New TextEdit()
        CustomerCodeLabel = New LabelControl() : CustomerCodeLookUp = New GridLookUpEdit() : CustomerCodeView = New GridView() : CustomerNameLabel = New LabelControl()
        ContractNumberLabel = New LabelControl() : ContractNumberLookUp = New GridLookUpEdit() : ContractNumberView = New GridView() : ContractLabel = New LabelControl()
        ContractDateLabel = New LabelControl() : ContractDateEdit = New TextEdit() : VoucherCodeLabel = New LabelControl() : HintLabel = New LabelControl()
        ProductGrid = New GridControl() : ProductGridView = New GridView() : NextButton = New SimpleButton() : SaveButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "SỐ LƯỢNG THÀNH PHẨM THEO ĐỐI TƯỢNG"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        MonthLabel.Location = New Point(400, 12)
        PhaseLabel.Location = New Point(500, 12)
        DetailGroup.Bounds = New Rectangle(12, 36, 600, 170)
        DetailGroup.Controls.AddRange(New Control() {TargetNameLabel, TargetCodeLookUp, LabelControl5, ProductCodeLabel, ProductCodeLookUp, ProductNameLabel, ProductUnitLabel, QuantityLabel, QuantityEdit, PriceLabel, PriceEdit, AmountLabel, AmountEdit,
                                                     CustomerCodeLabel, CustomerCodeLookUp, CustomerNameLabel, ContractNumberLabel, ContractNumberLookUp, ContractLabel, ContractDateLabel, ContractDateEdit, VoucherCodeLabel})
        TargetNameLabel.Location = New Point(10, 28)
        TargetNameLabel.Text = "Đối tượng"
        TargetCodeLookUp.Bounds = New Rectangle(100, 25, 100, 20)
        TargetCodeLookUp.Properties.View = TargetCodeView
        LabelControl5.Location = New Point(210, 28)
        ProductCodeLabel.Location = New Point(10, 54)
        ProductCodeLabel.Text = "Thành phẩm"
        ProductCodeLookUp.Bounds = New Rectangle(100, 51, 100, 20)
        ProductCodeLookUp.Properties.View = ProductCodeView
        ProductNameLabel.Location = New Point(210, 54)
        ProductUnitLabel.Location = New Point(500, 54)
        QuantityLabel.Location = New Point(10, 80)
        QuantityLabel.Text = "Số lượng"
        QuantityEdit.Bounds = New Rectangle(100, 77, 100, 20)
        PriceLabel.Location = New Point(210, 80)
        PriceLabel.Text = "Đơn giá"
        PriceEdit.Bounds = New Rectangle(270, 77, 100, 20)
        AmountLabel.Location = New Point(380, 80)
        AmountLabel.Text = "Thành tiền"
        AmountEdit.Bounds = New Rectangle(450, 77, 130, 20)
        CustomerCodeLabel.Location = New Point(10, 106)
        CustomerCodeLabel.Text = "Khách hàng"
        CustomerCodeLookUp.Bounds = New Rectangle(100, 103, 100, 20)
        CustomerCodeLookUp.Properties.View = CustomerCodeView
        CustomerNameLabel.Location = New Point(210, 106)
        ContractNumberLabel.Location = New Point(10, 132)
        ContractNumberLabel.Text = "Hợp đồng"
        ContractNumberLookUp.Bounds = New Rectangle(100, 129, 100, 20)
        ContractNumberLookUp.Properties.View = ContractNumberView
        ContractLabel.Location = New Point(210, 132)
        ContractDateLabel.Location = New Point(380, 132)
        ContractDateLabel.Text = "Ngày HĐ"
        ContractDateEdit.Bounds = New Rectangle(450, 129, 130, 20)
        VoucherCodeLabel.Location = New Point(10, 152)
        HintLabel.Location = New Point(12, 212)
        HintLabel.Text = "Enter trên lưới: sửa dòng; Delete: xoá dòng"
        ProductGrid.Bounds = New Rectangle(12, 232, 600, 180)
        ProductGrid.MainView = ProductGridView : ProductGridView.OptionsBehavior.Editable = False
        NextButton.Bounds = New Rectangle(352, 420, 80, 26)
        NextButton.Text = "Tiếp"
        SaveButton.Bounds = New Rectangle(442, 420, 80, 26)
        SaveButton.Text = "Lưu"
        ExitButton.Bounds = New Rectangle(532, 420, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(624, 456)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Số lượng thành phẩm"
        Controls.AddRange(New Control() {TitleLabel, MonthLabel, PhaseLabel, DetailGroup, HintLabel, ProductGrid, NextButton, SaveButton, ExitButton})
        Name = "ProductQuantityForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ProductGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AmountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PriceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProductNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TargetNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TargetCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TargetCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProductCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ProductCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CustomerNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PhaseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CustomerCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ContractNumberLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ContractNumberView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
