Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContractGroupForm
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
        FormTitleLabel = New LabelControl() : InfoGroupControl = New GroupControl() : GroupNameLabel = New LabelControl()
        GroupCodeLookUp = New GridLookUpEdit() : GroupCodeView = New GridView() : ContractNumberLabel = New LabelControl()
        ContractNumberEdit = New TextEdit() : ExpiryDateLabel = New LabelControl() : AccountCodeEdit = New TextEdit() : ItemNameLabel = New LabelControl()
        ItemCodeLookUp = New GridLookUpEdit() : ItemCodeView = New GridView() : UnitLabel = New LabelControl() : TotalLabel = New LabelControl()
        OpeningLabel = New LabelControl() : Price1Edit = New TextEdit() : Label621 = New LabelControl() : Price2Edit = New TextEdit()
        Label622 = New LabelControl() : Price3Edit = New TextEdit() : Label623 = New LabelControl() : Price4Edit = New TextEdit()
        Label627 = New LabelControl() : Price5Edit = New TextEdit() : GroupGrid = New GridControl() : GroupGridView = New GridView()
        CopyGroupButton = New SimpleButton() : AddButton = New SimpleButton() : SaveButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        FormTitleLabel.Location = New Point(12, 8) : FormTitleLabel.Text = "NHÓM HỢP ĐỒNG VÀ BẢNG GIÁ" : FormTitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        InfoGroupControl.Bounds = New Rectangle(10, 34, 620, 140) : InfoGroupControl.Text = "Bảng giá của nhóm"
        InfoGroupControl.Controls.AddRange(New Control() {GroupNameLabel, GroupCodeLookUp, ContractNumberLabel, ContractNumberEdit, ExpiryDateLabel, AccountCodeEdit, ItemNameLabel, ItemCodeLookUp, UnitLabel, TotalLabel, OpeningLabel, Price1Edit, Label621, Price2Edit, Label622, Price3Edit, Label623, Price4Edit, Label627, Price5Edit})
        GroupNameLabel.Location = New Point(15, 30) : GroupNameLabel.Text = "Mã nhóm"
        GroupCodeLookUp.Bounds = New Rectangle(100, 27, 110, 20)
        GroupCodeLookUp.Properties.View = GroupCodeView
        ContractNumberLabel.Location = New Point(225, 30) : ContractNumberLabel.Text = "Số hợp đồng"
        ContractNumberEdit.Bounds = New Rectangle(305, 27, 110, 20)
        ExpiryDateLabel.Location = New Point(430, 30) : ExpiryDateLabel.Text = "Tài khoản"
        AccountCodeEdit.Bounds = New Rectangle(495, 27, 110, 20)
        ItemNameLabel.Location = New Point(15, 56) : ItemNameLabel.Text = "Mặt hàng"
        ItemCodeLookUp.Bounds = New Rectangle(100, 53, 110, 20)
        ItemCodeLookUp.Properties.View = ItemCodeView
        UnitLabel.Location = New Point(225, 56)
        TotalLabel.Location = New Point(15, 84) : TotalLabel.Text = "Đơn giá"
        OpeningLabel.Location = New Point(100, 84) : OpeningLabel.Text = "Giá 1"
        Price1Edit.Bounds = New Rectangle(100, 102, 95, 20)
        Label621.Location = New Point(200, 84) : Label621.Text = "Giá 2"
        Price2Edit.Bounds = New Rectangle(200, 102, 95, 20)
        Label622.Location = New Point(300, 84) : Label622.Text = "Giá 3"
        Price3Edit.Bounds = New Rectangle(300, 102, 95, 20)
        Label623.Location = New Point(400, 84) : Label623.Text = "Giá 4"
        Price4Edit.Bounds = New Rectangle(400, 102, 95, 20)
        Label627.Location = New Point(500, 84) : Label627.Text = "Giá 5"
        Price5Edit.Bounds = New Rectangle(500, 102, 95, 20)
        GroupGrid.Bounds = New Rectangle(10, 180, 620, 240)
        GroupGrid.MainView = GroupGridView : GroupGridView.OptionsBehavior.Editable = False
        CopyGroupButton.Bounds = New Rectangle(190, 432, 110, 26) : CopyGroupButton.Text = "Chép sang nhóm"
        AddButton.Bounds = New Rectangle(310, 432, 100, 26) : AddButton.Text = "Thêm nhóm"
        SaveButton.Bounds = New Rectangle(420, 432, 100, 26) : SaveButton.Text = "Lưu"
        ExitButton.Bounds = New Rectangle(530, 432, 100, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(640, 470)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh mục nhóm hợp đồng và bảng giá"
        Controls.AddRange(New Control() {FormTitleLabel, InfoGroupControl, GroupGrid, CopyGroupButton, AddButton, SaveButton, ExitButton})
        Name = "ContractGroupForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents FormTitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents InfoGroupControl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Price5Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label627 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Price4Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label623 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Price3Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label622 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Price2Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label621 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpeningLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Price1Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExpiryDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GroupCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ItemCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ItemCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GroupGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CopyGroupButton As DevExpress.XtraEditors.SimpleButton
End Class
