Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductNormForm2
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
        TitleLabel = New LabelControl() : ProductGroup = New GroupControl() : ProductLabel = New LabelControl() : ProductCodeLookup = New LookUpEdit() : ProductNameBox = New TextEdit()
        StageLabel = New LabelControl() : DetailGroup = New GroupControl() : NormLabel = New LabelControl() : NormQuantityBox = New TextEdit() : UnitLabel = New LabelControl() : ProductUnitLabel = New LabelControl()
        NormGrid = New DevExpress.XtraGrid.GridControl() : NormGridView = New DevExpress.XtraGrid.Views.Grid.GridView() : SaveButton = New SimpleButton() : NextButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10) : TitleLabel.Text = "ĐỊNH MỨC THEO NHÓM SẢN PHẨM" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        ProductGroup.Bounds = New Rectangle(12, 34, 520, 56) : ProductGroup.Text = "Nhóm sản phẩm"
        ProductLabel.Location = New Point(10, 28) : ProductLabel.Text = "Nhóm" : ProductCodeLookup.Bounds = New Rectangle(60, 25, 120, 20) : ProductNameBox.Bounds = New Rectangle(186, 25, 220, 20)
        StageLabel.Location = New Point(414, 28)
        ProductGroup.Controls.AddRange(New Control() {ProductLabel, ProductCodeLookup, ProductNameBox, StageLabel})
        DetailGroup.Bounds = New Rectangle(12, 94, 520, 52) : DetailGroup.Text = "Nguyên liệu trong lưới"
        NormLabel.Location = New Point(10, 28) : NormLabel.Text = "Định mức / 1 SP" : NormQuantityBox.Bounds = New Rectangle(110, 25, 100, 20)
        UnitLabel.Location = New Point(220, 28) : UnitLabel.Text = "ĐVT:" : ProductUnitLabel.Location = New Point(252, 28)
        DetailGroup.Controls.AddRange(New Control() {NormLabel, NormQuantityBox, UnitLabel, ProductUnitLabel})
        NormGrid.Bounds = New Rectangle(12, 150, 520, 210) : NormGrid.MainView = NormGridView : NormGridView.OptionsBehavior.Editable = False
        SaveButton.Bounds = New Rectangle(272, 368, 80, 26) : SaveButton.Text = "Ghi"
        NextButton.Bounds = New Rectangle(362, 368, 80, 26) : NextButton.Text = "Tiếp"
        ExitButton.Bounds = New Rectangle(452, 368, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(544, 404)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Định mức theo nhóm sản phẩm"
        Controls.AddRange(New Control() {TitleLabel, ProductGroup, DetailGroup, NormGrid, SaveButton, NextButton, ExitButton})
        Name = "ProductNormForm2"
        ResumeLayout(False)
    End Sub


    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NormQuantityBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProductCodeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ProductLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProductNameBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NormGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents NormGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NormLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductGroup As DevExpress.XtraEditors.GroupControl
End Class
