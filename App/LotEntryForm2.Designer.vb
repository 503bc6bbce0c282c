Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LotEntryForm2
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
        GroupControl2 = New GroupControl()
        ShortcutLabel = New LabelControl()
        QuantityLabel = New LabelControl()
        UnitLabel = New LabelControl()
        StockOnHandEdit = New TextEdit()
        ProductCodeLabel = New LabelControl()
        lbl_Madm = New LabelControl()
        NextButton = New SimpleButton()
        SaveButton = New SimpleButton()
        ExitButton = New SimpleButton()
        ItemGrid = New GridControl()
        ItemGridView = New GridView()
        ItemCodeLookup = New GridLookUpEdit()
        txt_Madm_View = New GridView()
        ProductLookup = New GridLookUpEdit()
        ProductLookupView = New GridView()
        ItemNameEdit = New TextEdit()
        txt_tendtpn = New TextEdit()
        HeaderLabel = New LabelControl()
        VendorStockEdit = New TextEdit()
        AccountCodeLabel = New LabelControl()
        AccountCodeLookup = New GridLookUpEdit()
        AccountCodeLookupView = New GridView()
        AccountNameEdit = New TextEdit()
        ExportPriceLabel = New LabelControl()
        ExportPriceEdit = New TextEdit()
        DescriptionLabel = New LabelControl()
        ExpiryDateEdit = New TextEdit()
        StockLabel = New LabelControl()
        LotDateEdit = New TextEdit()
        LotLabel = New LabelControl()
        txt_Lo = New TextEdit()
        AddItemButton = New SimpleButton()
        SuspendLayout()
        HeaderLabel.Location = New Point(12, 10)
        HeaderLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        HeaderLabel.Text = "NHẬP LÔ HÀNG"
        GroupControl2.Bounds = New Rectangle(12, 36, 616, 164)
        GroupControl2.Text = "Phiếu nhập"
        ProductCodeLabel.Location = New Point(10, 30)
        ProductCodeLabel.Text = "Nhà cung cấp"
        ProductLookup.Bounds = New Rectangle(100, 27, 120, 20)
        ProductLookup.Properties.View = ProductLookupView
        txt_tendtpn.Bounds = New Rectangle(226, 27, 380, 20)
        AccountCodeLabel.Location = New Point(10, 56)
        AccountCodeLabel.Text = "TK kho"
        AccountCodeLookup.Bounds = New Rectangle(100, 53, 120, 20)
        AccountCodeLookup.Properties.View = AccountCodeLookupView
        AccountNameEdit.Bounds = New Rectangle(226, 53, 200, 20)
        ShortcutLabel.Location = New Point(440, 56)
        ShortcutLabel.Text = "Mã kho"
        VendorStockEdit.Bounds = New Rectangle(506, 53, 100, 20)
        lbl_Madm.Location = New Point(10, 82)
        lbl_Madm.Text = "Vật tư"
        ItemCodeLookup.Bounds = New Rectangle(100, 79, 120, 20)
        ItemCodeLookup.Properties.View = txt_Madm_View
        ItemNameEdit.Bounds = New Rectangle(226, 79, 330, 20)
        UnitLabel.Location = New Point(566, 82)
        LotLabel.Location = New Point(10, 108)
        LotLabel.Text = "Số lô"
        txt_Lo.Bounds = New Rectangle(100, 105, 120, 20)
        StockLabel.Location = New Point(236, 108)
        StockLabel.Text = "Ngày lô"
        LotDateEdit.Bounds = New Rectangle(300, 105, 90, 20)
        DescriptionLabel.Location = New Point(410, 108)
        DescriptionLabel.Text = "Hạn dùng"
        ExpiryDateEdit.Bounds = New Rectangle(476, 105, 90, 20)
        QuantityLabel.Location = New Point(10, 134)
        QuantityLabel.Text = "Số lượng"
        StockOnHandEdit.Bounds = New Rectangle(100, 131, 120, 20)
        ExportPriceLabel.Location = New Point(236, 134)
        ExportPriceLabel.Text = "Đơn giá"
        ExportPriceEdit.Bounds = New Rectangle(300, 131, 120, 20)
        AddItemButton.Bounds = New Rectangle(506, 129, 100, 24)
        AddItemButton.Text = "Thêm dòng"
        ItemGrid.Bounds = New Rectangle(12, 206, 616, 220)
        ItemGrid.MainView = ItemGridView
        NextButton.Bounds = New Rectangle(368, 434, 80, 26)
        NextButton.Text = "Phiếu mới"
        SaveButton.Bounds = New Rectangle(458, 434, 80, 26)
        SaveButton.Text = "Lưu"
        ExitButton.Bounds = New Rectangle(548, 434, 80, 26)
        ExitButton.Text = "Thoát"
        GroupControl2.Controls.AddRange(New Control() {ProductCodeLabel, ProductLookup, txt_tendtpn, AccountCodeLabel, AccountCodeLookup, AccountNameEdit, ShortcutLabel, VendorStockEdit, lbl_Madm, ItemCodeLookup, ItemNameEdit, UnitLabel, LotLabel, txt_Lo, StockLabel, LotDateEdit, DescriptionLabel, ExpiryDateEdit, QuantityLabel, StockOnHandEdit, ExportPriceLabel, ExportPriceEdit, AddItemButton})
        ClientSize = New Size(640, 470)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Nhập lô hàng"
        Controls.AddRange(New Control() {HeaderLabel, GroupControl2, ItemGrid, NextButton, SaveButton, ExitButton})
        Name = "LotEntryForm2"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ShortcutLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StockOnHandEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProductCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Madm As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ItemGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ItemCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Madm_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProductLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ProductLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ItemNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_tendtpn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VendorStockEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExportPriceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExportPriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExpiryDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StockLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LotDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LotLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Lo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddItemButton As DevExpress.XtraEditors.SimpleButton
End Class
