Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductNormForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New LabelControl() : InputGroup = New GroupControl() : ProductLabel = New LabelControl() : ProductCodeLookup = New LookUpEdit() : ProductNameEdit = New TextEdit()
        ProductUnitLabel = New LabelControl() : QuantityLabel = New LabelControl() : NormPerUnitEdit = New TextEdit() : NormGrid = New DevExpress.XtraGrid.GridControl()
        NormGridView = New DevExpress.XtraGrid.Views.Grid.GridView() : SaveButton = New SimpleButton() : NextButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10) : TitleLabel.Text = "ĐỊNH MỨC SẢN PHẨM" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        InputGroup.Bounds = New Rectangle(12, 34, 520, 80) : InputGroup.Text = "Sản phẩm"
        ProductLabel.Location = New Point(10, 28) : ProductLabel.Text = "Mã sản phẩm"
        ProductCodeLookup.Bounds = New Rectangle(100, 25, 120, 20) : ProductNameEdit.Bounds = New Rectangle(226, 25, 220, 20) : ProductUnitLabel.Location = New Point(454, 28)
        QuantityLabel.Location = New Point(10, 54) : QuantityLabel.Text = "Định mức / 1 SP" : NormPerUnitEdit.Bounds = New Rectangle(100, 51, 120, 20)
        InputGroup.Controls.AddRange(New Control() {ProductLabel, ProductCodeLookup, ProductNameEdit, ProductUnitLabel, QuantityLabel, NormPerUnitEdit})
        NormGrid.Bounds = New Rectangle(12, 120, 520, 240) : NormGrid.MainView = NormGridView : NormGridView.OptionsBehavior.Editable = False
        SaveButton.Bounds = New Rectangle(272, 368, 80, 26) : SaveButton.Text = "Ghi"
        NextButton.Bounds = New Rectangle(362, 368, 80, 26) : NextButton.Text = "Tiếp"
        ExitButton.Bounds = New Rectangle(452, 368, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(544, 404)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Định mức sản phẩm"
        Controls.AddRange(New Control() {TitleLabel, InputGroup, NormGrid, SaveButton, NextButton, ExitButton})
        Name = "ProductNormForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NormPerUnitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProductCodeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ProductLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProductNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NormGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents NormGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
End Class
