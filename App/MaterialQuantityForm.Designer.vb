Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MaterialQuantityForm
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
        TitleLabel = New LabelControl() : AccountGroup = New GroupControl() : StageLabel = New LabelControl() : MonthComboBox = New ComboBoxEdit() : StageComboBox = New ComboBoxEdit()
        AccountLabel = New LabelControl() : AccountLookup = New GridLookUpEdit() : AccountView = New GridView() : ListMaterialButton = New SimpleButton() : IngredientGrid = New GridControl() : IngredientGridView = New GridView()
        DetailGroup = New GroupControl() : MaterialCodeLookup = New GridLookUpEdit() : MaterialCodeView = New GridView() : MaterialNameBox = New TextEdit() : QuantityLabel = New LabelControl() : MaterialQuantityBox = New TextEdit()
        UnitLabel = New LabelControl() : MaterialUnitLabel = New LabelControl() : NoteLabel = New LabelControl() : NextMaterialButton = New SimpleButton() : SaveButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10) : TitleLabel.Text = "SỐ LƯỢNG NGUYÊN LIỆU THEO ĐỊNH MỨC" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        AccountGroup.Bounds = New Rectangle(12, 36, 600, 56) : AccountGroup.Text = "Kỳ và tài khoản xuất"
        StageLabel.Location = New Point(10, 28) : StageLabel.Text = "Tháng / giai đoạn" : MonthComboBox.Bounds = New Rectangle(110, 25, 50, 20) : StageComboBox.Bounds = New Rectangle(166, 25, 40, 20)
        AccountLabel.Location = New Point(230, 28) : AccountLabel.Text = "TK nợ" : AccountLookup.Bounds = New Rectangle(280, 25, 100, 20) : AccountLookup.Properties.View = AccountView
        ListMaterialButton.Bounds = New Rectangle(480, 23, 110, 24) : ListMaterialButton.Text = "Tính nguyên liệu"
        AccountGroup.Controls.AddRange(New Control() {StageLabel, MonthComboBox, StageComboBox, AccountLabel, AccountLookup, ListMaterialButton})
        IngredientGrid.Bounds = New Rectangle(12, 98, 600, 200) : IngredientGrid.MainView = IngredientGridView : IngredientGridView.OptionsBehavior.Editable = False
        DetailGroup.Bounds = New Rectangle(12, 304, 600, 56) : DetailGroup.Text = "Nguyên liệu"
        MaterialCodeLookup.Bounds = New Rectangle(10, 25, 100, 20) : MaterialCodeLookup.Properties.View = MaterialCodeView : MaterialNameBox.Bounds = New Rectangle(116, 25, 220, 20) : MaterialNameBox.ReadOnly = True
        QuantityLabel.Location = New Point(346, 28) : QuantityLabel.Text = "Số lượng" : MaterialQuantityBox.Bounds = New Rectangle(400, 25, 90, 20)
        UnitLabel.Location = New Point(500, 28) : UnitLabel.Text = "ĐVT" : MaterialUnitLabel.Location = New Point(530, 28)
        DetailGroup.Controls.AddRange(New Control() {MaterialCodeLookup, MaterialNameBox, QuantityLabel, MaterialQuantityBox, UnitLabel, MaterialUnitLabel})
        NoteLabel.Location = New Point(12, 366) : NoteLabel.Text = "Enter trên lưới: sửa số lượng; Tiếp: ghi số lượng và sang nguyên liệu sau"
        NextMaterialButton.Bounds = New Rectangle(352, 390, 80, 26) : NextMaterialButton.Text = "Tiếp"
        SaveButton.Bounds = New Rectangle(442, 390, 80, 26) : SaveButton.Text = "Ghi"
        ExitButton.Bounds = New Rectangle(532, 390, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(624, 426)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Số lượng nguyên liệu"
        Controls.AddRange(New Control() {TitleLabel, AccountGroup, IngredientGrid, DetailGroup, NoteLabel, NextMaterialButton, SaveButton, ExitButton})
        Name = "MaterialQuantityForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents IngredientGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents IngredientGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaterialUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaterialQuantityBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextMaterialButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MaterialNameBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MaterialCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MaterialCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AccountLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListMaterialButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StageComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
End Class
