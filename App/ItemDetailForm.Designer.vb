Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemDetailForm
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
        ReceiptCodeLabel = New LabelControl() : ItemCodeValueLabel = New LabelControl() : ReceiptNameLabel = New LabelControl()
        ItemNameLabel = New LabelControl() : Field6Label = New LabelControl() : Field7Label = New LabelControl() : AccountCodeLabel = New LabelControl()
        UnitLabel = New LabelControl() : ItemGrid = New GridControl() : ItemGridView = New GridView()
        SuspendLayout()
        ReceiptCodeLabel.Location = New Point(12, 12) : ReceiptCodeLabel.Text = "Số hóa đơn:"
        ItemCodeValueLabel.Location = New Point(90, 12)
        ReceiptNameLabel.Location = New Point(220, 12) : ReceiptNameLabel.Text = "Đối tượng:"
        ItemNameLabel.Location = New Point(290, 12)
        Field6Label.Location = New Point(12, 34) : Field6Label.Text = "Ngày:"
        Field7Label.Location = New Point(90, 34)
        AccountCodeLabel.Location = New Point(220, 34) : AccountCodeLabel.Text = "Tổng tiền:"
        UnitLabel.Location = New Point(290, 34)
        ItemGrid.Bounds = New Rectangle(12, 58, 576, 330) : ItemGrid.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ItemGrid.MainView = ItemGridView : ItemGridView.OptionsBehavior.Editable = False
        ClientSize = New Size(600, 400)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Chi tiết hóa đơn"
        Controls.AddRange(New Control() {ReceiptCodeLabel, ItemCodeValueLabel, ReceiptNameLabel, ItemNameLabel, Field6Label, Field7Label, AccountCodeLabel, UnitLabel, ItemGrid})
        Name = "ItemDetailForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents ItemGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ItemCodeValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReceiptNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReceiptCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Field6Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Field7Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
End Class
