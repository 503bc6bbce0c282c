Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MaterialNormForm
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
        TitleLabel = New LabelControl() : MainGroup = New GroupControl() : MonthLabel = New LabelControl() : MonthCombo = New ComboBoxEdit()
        InputModeGroup = New RadioGroup() : InputGroup = New GroupControl() : ProductCodeLabel = New LabelControl() : ProductCodeLookup = New LookUpEdit()
        ProductNameLookup = New LookUpEdit() : ProductUnitLabel = New LabelControl() : MaterialCodeLabel = New LabelControl()
        MaterialCodeLookup = New LookUpEdit() : MaterialNameLookup = New LookUpEdit() : MaterialUnitLabel = New LabelControl()
        NormPerUnitLabel = New LabelControl() : NormPerUnitEdit = New TextEdit() : NormUnitLabel = New LabelControl() : NormGrid = New GridControl()
        NormGridView = New GridView() : NextMaterialButton = New SimpleButton() : SaveButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 8) : TitleLabel.Text = "ĐỊNH MỨC VẬT TƯ" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        MainGroup.Bounds = New Rectangle(10, 34, 620, 60) : MainGroup.Text = "Kỳ" : MainGroup.Controls.AddRange(New Control() {MonthLabel, MonthCombo, InputModeGroup})
        MonthLabel.Location = New Point(15, 30) : MonthLabel.Text = "Tháng (yyyyMM)"
        MonthCombo.Bounds = New Rectangle(120, 27, 100, 20)
        InputModeGroup.Bounds = New Rectangle(260, 22, 340, 28)
        InputModeGroup.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Nhập theo mã"), New RadioGroupItem(1, "Nhập theo tên")})
        InputModeGroup.SelectedIndex = 0
        InputGroup.Bounds = New Rectangle(10, 100, 620, 110) : InputGroup.Text = "Định mức"
        InputGroup.Controls.AddRange(New Control() {ProductCodeLabel, ProductCodeLookup, ProductNameLookup, ProductUnitLabel, MaterialCodeLabel, MaterialCodeLookup, MaterialNameLookup, MaterialUnitLabel, NormPerUnitLabel, NormPerUnitEdit, NormUnitLabel})
        ProductCodeLabel.Location = New Point(15, 30) : ProductCodeLabel.Text = "Thành phẩm"
        ProductCodeLookup.Bounds = New Rectangle(120, 27, 110, 20)
        ProductNameLookup.Bounds = New Rectangle(235, 27, 280, 20)
        ProductUnitLabel.Location = New Point(525, 30)
        MaterialCodeLabel.Location = New Point(15, 56) : MaterialCodeLabel.Text = "Nguyên liệu"
        MaterialCodeLookup.Bounds = New Rectangle(120, 53, 110, 20)
        MaterialNameLookup.Bounds = New Rectangle(235, 53, 280, 20)
        MaterialUnitLabel.Location = New Point(525, 56)
        NormPerUnitLabel.Location = New Point(15, 82) : NormPerUnitLabel.Text = "Định mức / 1 SP"
        NormPerUnitEdit.Bounds = New Rectangle(120, 79, 110, 20)
        NormUnitLabel.Location = New Point(240, 82)
        NormGrid.Bounds = New Rectangle(10, 216, 620, 220)
        NormGrid.MainView = NormGridView : NormGridView.OptionsBehavior.Editable = False
        NextMaterialButton.Bounds = New Rectangle(370, 446, 80, 26) : NextMaterialButton.Text = "Tiếp"
        SaveButton.Bounds = New Rectangle(460, 446, 80, 26) : SaveButton.Text = "Lưu"
        ExitButton.Bounds = New Rectangle(550, 446, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(640, 482)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh mục định mức vật tư"
        Controls.AddRange(New Control() {TitleLabel, MainGroup, InputGroup, NormGrid, NextMaterialButton, SaveButton, ExitButton})
        Name = "MaterialNormForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NormGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents NormGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents InputModeGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents NormPerUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NormUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaterialUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NormPerUnitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MaterialCodeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ProductCodeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaterialNameLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents MaterialCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductNameLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ProductCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextMaterialButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
End Class
