Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductUnitForm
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
        TitleLabel = New LabelControl() : MainGroup = New GroupControl() : ParentCodeLabel = New LabelControl() : ParentCodeLookUp = New GridLookUpEdit()
        Cbo_Madm_me_View = New GridView() : ParentNameEdit = New TextEdit() : ParentUnitCodeLabel = New LabelControl() : ChildCodeLabel = New LabelControl()
        ChildCodeLookUp = New GridLookUpEdit() : ChildCodeLookUpView = New GridView() : ChildNameEdit = New TextEdit()
        ChildUnitCodeLabel = New LabelControl() : QuantityLabel = New LabelControl() : txt_dinhmuc_1_sp = New TextEdit() : PrecisionLabel = New LabelControl()
        DecimalPlacesEdit = New TextEdit() : ShortcutListLabel = New LabelControl() : UnitGrid = New GridControl() : Grid_ktdmcum_View = New GridView()
        NextButton = New SimpleButton() : SaveButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 8) : TitleLabel.Text = "ĐƠN VỊ TÍNH QUY ĐỔI" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        MainGroup.Bounds = New Rectangle(10, 34, 580, 140) : MainGroup.Text = "Quy đổi"
        MainGroup.Controls.AddRange(New Control() {ParentCodeLabel, ParentCodeLookUp, ParentNameEdit, ParentUnitCodeLabel, ChildCodeLabel, ChildCodeLookUp, ChildNameEdit, ChildUnitCodeLabel, QuantityLabel, txt_dinhmuc_1_sp, PrecisionLabel, DecimalPlacesEdit, ShortcutListLabel})
        ParentCodeLabel.Location = New Point(15, 30) : ParentCodeLabel.Text = "Mã hàng mẹ"
        ParentCodeLookUp.Bounds = New Rectangle(135, 27, 110, 20)
        ParentCodeLookUp.Properties.View = Cbo_Madm_me_View
        ParentNameEdit.Bounds = New Rectangle(250, 27, 240, 20) : ParentNameEdit.ReadOnly = True
        ParentUnitCodeLabel.Location = New Point(500, 30)
        ChildCodeLabel.Location = New Point(15, 56) : ChildCodeLabel.Text = "Mã hàng con"
        ChildCodeLookUp.Bounds = New Rectangle(135, 53, 110, 20)
        ChildCodeLookUp.Properties.View = ChildCodeLookUpView
        ChildNameEdit.Bounds = New Rectangle(250, 53, 240, 20) : ChildNameEdit.ReadOnly = True
        ChildUnitCodeLabel.Location = New Point(500, 56)
        QuantityLabel.Location = New Point(15, 82) : QuantityLabel.Text = "Số lượng con / 1 mẹ"
        txt_dinhmuc_1_sp.Bounds = New Rectangle(135, 79, 110, 20)
        PrecisionLabel.Location = New Point(260, 82) : PrecisionLabel.Text = "Số lẻ"
        DecimalPlacesEdit.Bounds = New Rectangle(300, 79, 50, 20)
        ShortcutListLabel.Location = New Point(15, 112) : ShortcutListLabel.Text = "Trên lưới: Enter sửa dòng, Delete xóa dòng"
        UnitGrid.Bounds = New Rectangle(10, 180, 580, 210)
        UnitGrid.MainView = Grid_ktdmcum_View : Grid_ktdmcum_View.OptionsBehavior.Editable = False
        NextButton.Bounds = New Rectangle(330, 400, 80, 26) : NextButton.Text = "Tiếp"
        SaveButton.Bounds = New Rectangle(420, 400, 80, 26) : SaveButton.Text = "Lưu"
        ExitButton.Bounds = New Rectangle(510, 400, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(600, 436)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh mục đơn vị tính quy đổi"
        Controls.AddRange(New Control() {TitleLabel, MainGroup, UnitGrid, NextButton, SaveButton, ExitButton})
        Name = "ProductUnitForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ShortcutListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ParentUnitCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChildUnitCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_dinhmuc_1_sp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChildCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ParentCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UnitGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents Grid_ktdmcum_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrecisionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DecimalPlacesEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ParentCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Cbo_Madm_me_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ChildCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ChildCodeLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ParentNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChildNameEdit As DevExpress.XtraEditors.TextEdit
End Class
