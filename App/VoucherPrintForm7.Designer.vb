Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class VoucherPrintForm7
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        TitleLabel = New LabelControl() : OptionsGroup = New GroupControl() : DatabaseListLabel = New LabelControl() : txt_thang = New ComboBoxEdit()
        CharacterCountLabel = New LabelControl() : FromDateEdit = New TextEdit() : LabelControl8 = New LabelControl() : ToDateEdit = New TextEdit()
        VoucherDateLabel = New LabelControl() : PrintDateEdit = New TextEdit() : lbl_Matk = New LabelControl() : AccountLookUp = New GridLookUpEdit()
        AccountGridView = New GridView() : AccountListLabel = New LabelControl() : AccountListEdit = New TextEdit() : SelectAccountButton = New SimpleButton()
        AccountHintLabel = New LabelControl() : MachineLookUp = New GridLookUpEdit() : MachineGridView = New GridView() : SourceGroup = New GroupControl()
        PrintModeGroup = New RadioGroup() : PrintGroup = New GroupControl() : PrintTemplateGroup = New RadioGroup() : ProgressBar = New ProgressBarControl()
        PrintButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "SỔ CHI PHÍ SẢN XUẤT KINH DOANH"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        OptionsGroup.Bounds = New Rectangle(12, 36, 476, 84)
        OptionsGroup.Text = "Thời gian"
        OptionsGroup.Controls.AddRange(New Control() {DatabaseListLabel, txt_thang, CharacterCountLabel, FromDateEdit, LabelControl8, ToDateEdit, VoucherDateLabel, PrintDateEdit})
        DatabaseListLabel.Location = New Point(10, 28)
        DatabaseListLabel.Text = "Tháng"
        txt_thang.Bounds = New Rectangle(70, 25, 60, 20)
        txt_thang.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        CharacterCountLabel.Location = New Point(145, 28)
        CharacterCountLabel.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        LabelControl8.Location = New Point(305, 28)
        LabelControl8.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        VoucherDateLabel.Location = New Point(10, 56)
        VoucherDateLabel.Text = "Ngày in"
        PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        lbl_Matk.Location = New Point(22, 132)
        lbl_Matk.Text = "Tài khoản"
        AccountLookUp.Bounds = New Rectangle(130, 129, 150, 20)
        AccountLookUp.Properties.View = AccountGridView
        AccountListLabel.Location = New Point(22, 160)
        AccountListLabel.Text = "Danh sách TK"
        AccountListEdit.Bounds = New Rectangle(130, 157, 250, 20)
        SelectAccountButton.Bounds = New Rectangle(388, 155, 100, 24)
        SelectAccountButton.Text = "Chọn TK..."
        AccountHintLabel.Location = New Point(22, 188)
        AccountHintLabel.Text = "Đối tượng CP"
        MachineLookUp.Bounds = New Rectangle(130, 185, 150, 20)
        MachineLookUp.Properties.View = MachineGridView
        SourceGroup.Bounds = New Rectangle(12, 214, 230, 70)
        SourceGroup.Text = "Cách in"
        SourceGroup.Controls.AddRange(New Control() {PrintModeGroup})
        PrintModeGroup.Bounds = New Rectangle(8, 22, 214, 42)
        PrintModeGroup.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Một tài khoản"), New RadioGroupItem(1, "Danh sách tài khoản")})
        PrintGroup.Bounds = New Rectangle(258, 214, 230, 70)
        PrintGroup.Text = "Mẫu sổ"
        PrintGroup.Controls.AddRange(New Control() {PrintTemplateGroup})
        PrintTemplateGroup.Bounds = New Rectangle(8, 22, 214, 42)
        PrintTemplateGroup.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Sổ chi tiết"), New RadioGroupItem(1, "Tổng hợp theo tài khoản")})
        ProgressBar.Bounds = New Rectangle(12, 294, 476, 14)
        PrintButton.Bounds = New Rectangle(318, 318, 80, 26)
        PrintButton.Text = "In"
        ExitButton.Bounds = New Rectangle(408, 318, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(500, 356)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ chi phí theo danh sách tài khoản"
        Controls.AddRange(New Control() {TitleLabel, OptionsGroup, lbl_Matk, AccountLookUp, AccountListLabel, AccountListEdit, SelectAccountButton, AccountHintLabel, MachineLookUp, SourceGroup, PrintGroup, ProgressBar, PrintButton, ExitButton})
        Name = "VoucherPrintForm7"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CharacterCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Matk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountHintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SelectAccountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountListEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_thang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintTemplateGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents MachineLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MachineGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SourceGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintModeGroup As DevExpress.XtraEditors.RadioGroup
End Class
