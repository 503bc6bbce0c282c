Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportStockForm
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
        ExportTotalLabel = New LabelControl()
        TotalExportText = New TextEdit()
        MainGroup = New GroupControl()
        ItemCodeLabel = New LabelControl()
        AccountCodeLabel = New LabelControl()
        ItemNameExportLabel = New LabelControl()
        BatchGrid = New GridControl()
        BatchGridView = New GridView()
        StockGroup = New GroupControl()
        StockBalanceText = New TextEdit()
        StockBalanceLabel = New LabelControl()
        SelectedTotalText = New TextEdit()
        SelectedTotalLabel = New LabelControl()
        UnselectedQtyText = New TextEdit()
        UnselectedQtyLabel = New LabelControl()
        SaveButton = New SimpleButton()
        RefreshButton = New SimpleButton()
        ExitButton = New SimpleButton()
        UnitPriceText = New TextEdit()
        SuspendLayout()
        MainGroup.Bounds = New Rectangle(12, 8, 616, 60)
        MainGroup.Text = "Vật tư"
        ItemCodeLabel.Location = New Point(10, 28)
        ItemCodeLabel.Text = "Mã vật tư:"
        AccountCodeLabel.Location = New Point(200, 28)
        AccountCodeLabel.Text = "Tài khoản:"
        ItemNameExportLabel.Location = New Point(340, 28)
        ItemNameExportLabel.Text = "Tên vật tư:"
        BatchGrid.Bounds = New Rectangle(12, 74, 616, 250)
        BatchGrid.MainView = BatchGridView
        ExportTotalLabel.Location = New Point(12, 335)
        ExportTotalLabel.Text = "Số lượng xuất"
        TotalExportText.Bounds = New Rectangle(100, 332, 100, 20)
        StockGroup.Bounds = New Rectangle(12, 358, 616, 60)
        StockGroup.Text = "Lô đã chọn"
        StockBalanceLabel.Location = New Point(10, 30)
        StockBalanceLabel.Text = "Tồn"
        StockBalanceText.Bounds = New Rectangle(50, 27, 100, 20)
        SelectedTotalLabel.Location = New Point(170, 30)
        SelectedTotalLabel.Text = "Đã chọn"
        SelectedTotalText.Bounds = New Rectangle(230, 27, 100, 20)
        UnselectedQtyLabel.Location = New Point(350, 30)
        UnselectedQtyLabel.Text = "Còn thiếu"
        UnselectedQtyText.Bounds = New Rectangle(420, 27, 100, 20)
        UnitPriceText.Bounds = New Rectangle(220, 332, 100, 20)
        UnitPriceText.Properties.NullValuePrompt = "Đơn giá"
        RefreshButton.Bounds = New Rectangle(368, 430, 80, 26)
        RefreshButton.Text = "Lấy lại"
        SaveButton.Bounds = New Rectangle(458, 430, 80, 26)
        SaveButton.Text = "Lưu"
        ExitButton.Bounds = New Rectangle(548, 430, 80, 26)
        ExitButton.Text = "Thoát"
        MainGroup.Controls.AddRange(New Control() {ItemCodeLabel, AccountCodeLabel, ItemNameExportLabel})
        StockGroup.Controls.AddRange(New Control() {StockBalanceLabel, StockBalanceText, SelectedTotalLabel, SelectedTotalText, UnselectedQtyLabel, UnselectedQtyText})
        ClientSize = New Size(640, 470)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Xuất kho theo lô"
        Controls.AddRange(New Control() {MainGroup, BatchGrid, ExportTotalLabel, TotalExportText, StockGroup, UnitPriceText, RefreshButton, SaveButton, ExitButton})
        Name = "ExportStockForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents ExportTotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalExportText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ItemCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemNameExportLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BatchGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents BatchGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StockGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StockBalanceText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StockBalanceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SelectedTotalText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SelectedTotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnselectedQtyText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UnselectedQtyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UnitPriceText As DevExpress.XtraEditors.TextEdit
End Class
