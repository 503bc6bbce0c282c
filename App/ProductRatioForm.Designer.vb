Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductRatioForm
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
        HeaderLabel = New LabelControl() : RatioGroup = New GroupControl() : MonthLabel = New LabelControl() : MonthEdit = New TextEdit() : CaptionLabel = New LabelControl()
        ProductLookup = New GridLookUpEdit() : ProductLookupView = New GridView() : ProductNameEdit = New TextEdit() : UnitLabel = New LabelControl() : VendorDebtLabel = New LabelControl()
        RateEdit = New TextEdit() : RateShareLabel = New LabelControl() : RateShareEdit = New TextEdit() : RatioGrid = New GridControl() : RatioGridView = New GridView()
        NextButton = New SimpleButton() : SaveButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        HeaderLabel.Location = New Point(12, 10)
        HeaderLabel.Text = "TỶ LỆ THÀNH PHẨM THEO THÁNG"
        HeaderLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        RatioGroup.Bounds = New Rectangle(12, 36, 560, 110)
        RatioGroup.Controls.AddRange(New Control() {MonthLabel, MonthEdit, CaptionLabel, ProductLookup, ProductNameEdit, UnitLabel, VendorDebtLabel, RateEdit, RateShareLabel, RateShareEdit})
        MonthLabel.Location = New Point(10, 28)
        MonthLabel.Text = "Tháng (yyyyMM)"
        MonthEdit.Bounds = New Rectangle(110, 25, 80, 20)
        CaptionLabel.Location = New Point(10, 54)
        CaptionLabel.Text = "Sản phẩm"
        ProductLookup.Bounds = New Rectangle(110, 51, 100, 20)
        ProductLookup.Properties.View = ProductLookupView
        ProductNameEdit.Bounds = New Rectangle(220, 51, 250, 20)
        UnitLabel.Location = New Point(480, 54)
        VendorDebtLabel.Location = New Point(10, 80)
        VendorDebtLabel.Text = "Tỷ lệ (0..1)"
        RateEdit.Bounds = New Rectangle(110, 77, 80, 20)
        RateShareLabel.Location = New Point(220, 80)
        RateShareLabel.Text = "Phần trăm"
        RateShareEdit.Bounds = New Rectangle(290, 77, 80, 20)
        RatioGrid.Bounds = New Rectangle(12, 152, 560, 200)
        RatioGrid.MainView = RatioGridView : RatioGridView.OptionsBehavior.Editable = False
        NextButton.Bounds = New Rectangle(312, 360, 80, 26)
        NextButton.Text = "Tiếp"
        SaveButton.Bounds = New Rectangle(402, 360, 80, 26)
        SaveButton.Text = "Lưu"
        ExitButton.Bounds = New Rectangle(492, 360, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(584, 396)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Tỷ lệ thành phẩm"
        Controls.AddRange(New Control() {HeaderLabel, RatioGroup, RatioGrid, NextButton, SaveButton, ExitButton})
        Name = "ProductRatioForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents RatioGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RatioGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents RatioGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProductLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ProductLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProductNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VendorDebtLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RateShareLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RateShareEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
End Class
