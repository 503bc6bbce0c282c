Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WipCostProcessForm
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        MainGroup = New GroupControl() : MonthLabel = New LabelControl() : MonthComboBox = New ComboBoxEdit() : FromDateLabel = New LabelControl()
        FromDateEdit = New TextEdit() : ToDateLabel = New LabelControl() : ToDateEdit = New TextEdit() : NgayCtLabel = New LabelControl()
        UnitLabel = New LabelControl() : FilterGroup = New GroupControl() : AccountCodeEdit = New TextEdit() : AccountGridView = New GridView()
        SelectAccountButton = New SimpleButton() : SelectAllAccountsButton = New SimpleButton() : SelectAccount152Button = New SimpleButton()
        SelectAccount153Button = New SimpleButton() : SelectAccount155Button = New SimpleButton() : SelectAccount156Button = New SimpleButton()
        SelectAccount157Button = New SimpleButton() : MultiWarehouseCheck = New CheckEdit() : SingleProcessCheck = New CheckEdit() : CostByInvoiceCheck = New CheckEdit()
        CurrencyGroup = New GroupControl() : CurrencyRadioGroup = New RadioGroup() : ProcessLabel = New LabelControl() : ProgressBar01 = New ProgressBarControl()
        ProgressBar = New ProgressBarControl() : ProcessButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        MainGroup.Bounds = New Rectangle(12, 12, 476, 84)
        MainGroup.Text = "Thời gian"
        MainGroup.Controls.AddRange(New Control() {MonthLabel, MonthComboBox, FromDateLabel, FromDateEdit, ToDateLabel, ToDateEdit, NgayCtLabel, UnitLabel})
        MonthLabel.Location = New Point(10, 28)
        MonthLabel.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(70, 25, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        FromDateLabel.Location = New Point(145, 28)
        FromDateLabel.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        ToDateLabel.Location = New Point(305, 28)
        ToDateLabel.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        NgayCtLabel.Location = New Point(10, 56)
        NgayCtLabel.Text = "Giá xuất: bình quân cả kỳ"
        UnitLabel.Location = New Point(305, 56)
        UnitLabel.Text = "Đơn vị: đồng"
        FilterGroup.Bounds = New Rectangle(12, 102, 476, 110)
        FilterGroup.Text = "Tài khoản hàng tồn kho"
        FilterGroup.Controls.AddRange(New Control() {AccountCodeEdit, SelectAccountButton, SelectAllAccountsButton, SelectAccount152Button, SelectAccount153Button, SelectAccount155Button, SelectAccount156Button, SelectAccount157Button, MultiWarehouseCheck, SingleProcessCheck, CostByInvoiceCheck})
        AccountCodeEdit.Bounds = New Rectangle(10, 28, 300, 20)
        SelectAccountButton.Bounds = New Rectangle(318, 26, 70, 24)
        SelectAccountButton.Text = "Chọn..."
        SelectAllAccountsButton.Bounds = New Rectangle(396, 26, 70, 24)
        SelectAllAccountsButton.Text = "Tất cả"
        Dim i = 0
        For Each b In {SelectAccount152Button, SelectAccount153Button, SelectAccount155Button, SelectAccount156Button, SelectAccount157Button}
            b.Bounds = New Rectangle(10 + 62 * i, 54, 56, 22) : b.Text = {"152", "153", "155", "156", "157"}(i) : i += 1
        Next
        MultiWarehouseCheck.Bounds = New Rectangle(10, 82, 140, 20)
        MultiWarehouseCheck.Text = "Giá theo từng kho"
        SingleProcessCheck.Bounds = New Rectangle(160, 82, 140, 20)
        SingleProcessCheck.Text = "Xử lý từng mã hàng"
        CostByInvoiceCheck.Bounds = New Rectangle(310, 82, 150, 20)
        CostByInvoiceCheck.Text = "Giá theo hóa đơn"
        CurrencyGroup.Bounds = New Rectangle(12, 218, 230, 70)
        CurrencyGroup.Text = "Loại tiền"
        CurrencyGroup.Controls.AddRange(New Control() {CurrencyRadioGroup})
        CurrencyRadioGroup.Bounds = New Rectangle(8, 22, 214, 42)
        CurrencyRadioGroup.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        ProcessLabel.Location = New Point(258, 236)
        ProgressBar01.Bounds = New Rectangle(258, 262, 230, 14)
        ProgressBar.Bounds = New Rectangle(12, 296, 476, 14)
        ProcessButton.Bounds = New Rectangle(318, 318, 80, 26)
        ProcessButton.Text = "Xử lý"
        ExitButton.Bounds = New Rectangle(408, 318, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(500, 356)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Tính giá thành dở dang"
        Controls.AddRange(New Control() {MainGroup, FilterGroup, CurrencyGroup, ProcessLabel, ProgressBar01, ProgressBar, ProcessButton, ExitButton})
        Name = "WipCostProcessForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents NgayCtLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SingleProcessCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CurrencyGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyRadioGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CostByInvoiceCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MultiWarehouseCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SelectAccountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectAllAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar01 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents SelectAccount157Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectAccount156Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectAccount155Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectAccount153Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectAccount152Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessLabel As DevExpress.XtraEditors.LabelControl
End Class
