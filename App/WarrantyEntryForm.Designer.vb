Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class WarrantyEntryForm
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
        GroupHeader = New GroupControl() : CatalogCodeLabel = New LabelControl() : CatalogCodeLookup = New GridLookUpEdit()
        CatalogCodeLookupView = New GridView() : CatalogNameEdit = New TextEdit() : UnitLabel = New LabelControl() : AddItemCodeButton = New SimpleButton()
        Label5 = New LabelControl() : ImeiEdit = New TextEdit() : Label1 = New LabelControl() : OpeningStockEdit = New TextEdit()
        Label7 = New LabelControl() : BranchCodeLookup = New GridLookUpEdit() : BranchCodeLookupView = New GridView() : BranchNameEdit = New TextEdit()
        AccountCodeLabel = New LabelControl() : AccountCodeLookup = New GridLookUpEdit() : AccountCodeLookupView = New GridView()
        AccountNameEdit = New TextEdit() : ReceiptCodeLabel = New LabelControl() : EntryDateEdit = New TextEdit() : ExportPriceLabel = New LabelControl()
        ExportDateEdit = New TextEdit() : Label3 = New LabelControl() : SaleDateEdit = New TextEdit() : Label2 = New LabelControl()
        InvoiceNumberEdit = New TextEdit() : Label4 = New LabelControl() : WarrantyExpiryEdit = New TextEdit() : Label6 = New LabelControl()
        CustomerCodeLookup = New GridLookUpEdit() : CustomerCodeLookupView = New GridView() : CustomerNameEdit = New TextEdit() : Label8 = New LabelControl()
        WarrantyContentMemo = New MemoEdit() : AddFormLabel = New LabelControl() : NoteEdit = New TextEdit() : ShortcutLabel = New LabelControl()
        QuantityLabel = New LabelControl() : WarrantyGrid = New GridControl() : WarrantyGridView = New GridView() : NextItemButton = New SimpleButton()
        SaveButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        GroupHeader.Bounds = New Rectangle(10, 10, 740, 252) : GroupHeader.Text = "Thông tin bảo hành"
        GroupHeader.Controls.AddRange(New Control() {CatalogCodeLabel, CatalogCodeLookup, CatalogNameEdit, UnitLabel, AddItemCodeButton, Label5, ImeiEdit, Label1, OpeningStockEdit, Label7, BranchCodeLookup, BranchNameEdit, AccountCodeLabel, AccountCodeLookup, AccountNameEdit, ReceiptCodeLabel, EntryDateEdit, ExportPriceLabel, ExportDateEdit, Label3, SaleDateEdit, Label2, InvoiceNumberEdit, Label4, WarrantyExpiryEdit, Label6, CustomerCodeLookup, CustomerNameEdit, Label8, WarrantyContentMemo, AddFormLabel, NoteEdit})
        CatalogCodeLabel.Location = New Point(15, 28) : CatalogCodeLabel.Text = "Mã hàng"
        CatalogCodeLookup.Bounds = New Rectangle(110, 25, 110, 20)
        CatalogCodeLookup.Properties.View = CatalogCodeLookupView
        CatalogNameEdit.Bounds = New Rectangle(225, 25, 250, 20) : CatalogNameEdit.ReadOnly = True
        UnitLabel.Location = New Point(480, 28)
        AddItemCodeButton.Bounds = New Rectangle(600, 23, 120, 24) : AddItemCodeButton.Text = "Thêm mã hàng"
        Label5.Location = New Point(15, 54) : Label5.Text = "Số IMEI"
        ImeiEdit.Bounds = New Rectangle(110, 51, 200, 20)
        Label1.Location = New Point(400, 54) : Label1.Text = "Số lượng"
        OpeningStockEdit.Bounds = New Rectangle(475, 51, 90, 20)
        Label7.Location = New Point(15, 80) : Label7.Text = "Kho"
        BranchCodeLookup.Bounds = New Rectangle(110, 77, 110, 20)
        BranchCodeLookup.Properties.View = BranchCodeLookupView
        BranchNameEdit.Bounds = New Rectangle(225, 77, 250, 20) : BranchNameEdit.ReadOnly = True
        AccountCodeLabel.Location = New Point(15, 106) : AccountCodeLabel.Text = "Tài khoản"
        AccountCodeLookup.Bounds = New Rectangle(110, 103, 110, 20)
        AccountCodeLookup.Properties.View = AccountCodeLookupView
        AccountNameEdit.Bounds = New Rectangle(225, 103, 250, 20) : AccountNameEdit.ReadOnly = True
        ReceiptCodeLabel.Location = New Point(15, 132) : ReceiptCodeLabel.Text = "Ngày nhập"
        EntryDateEdit.Bounds = New Rectangle(110, 129, 90, 20)
        ExportPriceLabel.Location = New Point(220, 132) : ExportPriceLabel.Text = "Ngày xuất"
        ExportDateEdit.Bounds = New Rectangle(290, 129, 90, 20)
        Label3.Location = New Point(400, 132) : Label3.Text = "Ngày bán"
        SaleDateEdit.Bounds = New Rectangle(475, 129, 90, 20)
        Label2.Location = New Point(15, 158) : Label2.Text = "Số hóa đơn"
        InvoiceNumberEdit.Bounds = New Rectangle(110, 155, 110, 20)
        Label4.Location = New Point(400, 158) : Label4.Text = "Hạn bảo hành"
        WarrantyExpiryEdit.Bounds = New Rectangle(475, 155, 90, 20)
        Label6.Location = New Point(15, 184) : Label6.Text = "Khách hàng"
        CustomerCodeLookup.Bounds = New Rectangle(110, 181, 110, 20)
        CustomerCodeLookup.Properties.View = CustomerCodeLookupView
        CustomerNameEdit.Bounds = New Rectangle(225, 181, 250, 20) : CustomerNameEdit.ReadOnly = True
        Label8.Location = New Point(15, 210) : Label8.Text = "Nội dung"
        WarrantyContentMemo.Bounds = New Rectangle(110, 207, 355, 36)
        AddFormLabel.Location = New Point(480, 210) : AddFormLabel.Text = "Ghi chú"
        NoteEdit.Bounds = New Rectangle(530, 207, 190, 20)
        ShortcutLabel.Location = New Point(12, 270) : ShortcutLabel.Text = "Trên lưới: Enter sửa dòng, Delete xóa dòng"
        QuantityLabel.Location = New Point(400, 270)
        WarrantyGrid.Bounds = New Rectangle(10, 290, 740, 220)
        WarrantyGrid.MainView = WarrantyGridView : WarrantyGridView.OptionsBehavior.Editable = False
        NextItemButton.Bounds = New Rectangle(490, 520, 80, 26) : NextItemButton.Text = "Tiếp"
        SaveButton.Bounds = New Rectangle(580, 520, 80, 26) : SaveButton.Text = "Lưu"
        ExitButton.Bounds = New Rectangle(670, 520, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(760, 556)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh mục bảo hành"
        Controls.AddRange(New Control() {GroupHeader, ShortcutLabel, QuantityLabel, WarrantyGrid, NextItemButton, SaveButton, ExitButton})
        Name = "WarrantyEntryForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents GroupHeader As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ShortcutLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EntryDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReceiptCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CatalogCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextItemButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents WarrantyGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents WarrantyGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CatalogCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CatalogCodeLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BranchCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents BranchCodeLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CatalogNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BranchNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpeningStockEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExportPriceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExportDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WarrantyExpiryEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaleDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InvoiceNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddItemCodeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImeiEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CustomerCodeLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CustomerNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AddFormLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WarrantyContentMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Label8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NoteEdit As DevExpress.XtraEditors.TextEdit
End Class
