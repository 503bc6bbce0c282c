Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductStockForm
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
        TitleLabel = New LabelControl() : ItemGroup = New GroupControl() : TpnCodeLabel = New LabelControl() : TpnLookUp = New GridLookUpEdit() : TpnLookUpView = New GridView() : txt_tendtpn = New TextEdit()
        AccountCodeLabel = New LabelControl() : AccountLookUp = New GridLookUpEdit() : AccountLookUpView = New GridView() : AccountNameEdit = New TextEdit()
        lbl_Madm = New LabelControl() : CategoryLookUp = New GridLookUpEdit() : txt_Madm_View = New GridView() : CategoryNameEdit = New TextEdit()
        QuantityLabel = New LabelControl() : StockEdit = New TextEdit() : UnitLabel = New LabelControl() : VendorStockEdit = New TextEdit() : ExportPriceLabel = New LabelControl() : ExportPriceEdit = New TextEdit() : AddItemButton = New SimpleButton()
        ShortcutLabel = New LabelControl() : StockGrid = New GridControl() : StockGridView = New GridView() : NextButton = New SimpleButton() : SaveButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10) : TitleLabel.Text = "TỒN KHO SẢN PHẨM BÁO GIÁ" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        ItemGroup.Bounds = New Rectangle(12, 36, 600, 136) : ItemGroup.Text = "Báo giá"
        TpnCodeLabel.Location = New Point(10, 28) : TpnCodeLabel.Text = "Khách hàng" : TpnLookUp.Bounds = New Rectangle(100, 25, 100, 20) : TpnLookUp.Properties.View = TpnLookUpView : txt_tendtpn.Bounds = New Rectangle(206, 25, 374, 20)
        AccountCodeLabel.Location = New Point(10, 54) : AccountCodeLabel.Text = "TK kho" : AccountLookUp.Bounds = New Rectangle(100, 51, 100, 20) : AccountLookUp.Properties.View = AccountLookUpView : AccountNameEdit.Bounds = New Rectangle(206, 51, 374, 20)
        lbl_Madm.Location = New Point(10, 80) : lbl_Madm.Text = "Sản phẩm" : CategoryLookUp.Bounds = New Rectangle(100, 77, 100, 20) : CategoryLookUp.Properties.View = txt_Madm_View : CategoryNameEdit.Bounds = New Rectangle(206, 77, 374, 20)
        QuantityLabel.Location = New Point(10, 106) : QuantityLabel.Text = "Số lượng" : StockEdit.Bounds = New Rectangle(100, 103, 80, 20) : UnitLabel.Location = New Point(186, 106) : VendorStockEdit.Bounds = New Rectangle(280, 103, 80, 20)
        ExportPriceLabel.Location = New Point(370, 106) : ExportPriceLabel.Text = "Giá xuất" : ExportPriceEdit.Bounds = New Rectangle(430, 103, 80, 20)
        AddItemButton.Bounds = New Rectangle(516, 101, 64, 24) : AddItemButton.Text = "Thêm"
        For Each b In {txt_tendtpn, AccountNameEdit, CategoryNameEdit, VendorStockEdit}
            b.ReadOnly = True
        Next
        ItemGroup.Controls.AddRange(New Control() {TpnCodeLabel, TpnLookUp, txt_tendtpn, AccountCodeLabel, AccountLookUp, AccountNameEdit, lbl_Madm, CategoryLookUp, CategoryNameEdit,
                                                   QuantityLabel, StockEdit, UnitLabel, VendorStockEdit, ExportPriceLabel, ExportPriceEdit, AddItemButton})
        ShortcutLabel.Location = New Point(12, 178) : ShortcutLabel.Text = "Enter trên lưới: sửa dòng; Delete: xoá dòng"
        StockGrid.Bounds = New Rectangle(12, 198, 600, 200) : StockGrid.MainView = StockGridView : StockGridView.OptionsBehavior.Editable = False
        NextButton.Bounds = New Rectangle(352, 406, 80, 26) : NextButton.Text = "Tiếp"
        SaveButton.Bounds = New Rectangle(442, 406, 80, 26) : SaveButton.Text = "Lưu"
        ExitButton.Bounds = New Rectangle(532, 406, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(624, 442)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Tồn kho sản phẩm báo giá"
        Controls.AddRange(New Control() {TitleLabel, ItemGroup, ShortcutLabel, StockGrid, NextButton, SaveButton, ExitButton})
        Name = "ProductStockForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents ItemGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ShortcutLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StockEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TpnCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Madm As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StockGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents StockGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CategoryLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Madm_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TpnLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TpnLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CategoryNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_tendtpn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VendorStockEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExportPriceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExportPriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddItemButton As DevExpress.XtraEditors.SimpleButton
End Class
