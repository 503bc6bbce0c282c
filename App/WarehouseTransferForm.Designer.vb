<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WarehouseTransferForm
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

    Friend WithEvents SettingsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProcessGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SoleProcessCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents FromDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_Den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TransferCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Cmd_ChonTungTK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectWarehouseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents WarehouseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WarehouseCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SelectAllWarehousesButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Select157Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Select156Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Select155Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Select153Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Select152Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectAllAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TransferOptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TransferModeRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ProcessUsdCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Group_ChonMaKhoChuanCK As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StandardWarehouseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_MaKhoChuanCK As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents StockLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProcessCostButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AllWarehousesCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ClearPackageCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UnprocessedWarehouseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnprocessedWarehouseEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MergeByAccountCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExportToExcelCheck As DevExpress.XtraEditors.CheckEdit
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SettingsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.VoucherDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DatabaseListLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MonthComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.MonthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProcessGroup = New DevExpress.XtraEditors.GroupControl()
        Me.Cmd_Thoat = New DevExpress.XtraEditors.SimpleButton()
        Me.ProcessButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SoleProcessCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.FromDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ToDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FromDateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.txt_Den_ngay = New DevExpress.XtraEditors.TextEdit()
        Me.AccountGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.AccountCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TransferCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.Cmd_ChonTungTK = New DevExpress.XtraEditors.SimpleButton()
        Me.SelectWarehouseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.WarehouseLabel = New DevExpress.XtraEditors.LabelControl()
        Me.WarehouseCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SelectAllWarehousesButton = New DevExpress.XtraEditors.SimpleButton()
        Me.Select157Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Select156Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Select155Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Select153Button = New DevExpress.XtraEditors.SimpleButton()
        Me.Select152Button = New DevExpress.XtraEditors.SimpleButton()
        Me.SelectAllAccountsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TransferOptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TransferModeRadio = New DevExpress.XtraEditors.RadioGroup()
        Me.ProcessUsdCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.Group_ChonMaKhoChuanCK = New DevExpress.XtraEditors.GroupControl()
        Me.StandardWarehouseLabel = New DevExpress.XtraEditors.LabelControl()
        Me.txt_MaKhoChuanCK = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.StockLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProcessCostButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AllWarehousesCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ClearPackageCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.UnprocessedWarehouseLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UnprocessedWarehouseEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.MergeByAccountCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ExportToExcelCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SuspendLayout()
        '
        'SettingsGroup
        '
        Me.SettingsGroup.Controls.Add(Me.DatabaseListLabel)
        Me.SettingsGroup.Controls.Add(Me.VoucherDateLabel)
        Me.SettingsGroup.Controls.Add(Me.MonthLabel)
        Me.SettingsGroup.Controls.Add(Me.MonthComboBox)
        Me.SettingsGroup.Controls.Add(Me.FromDateLabel)
        Me.SettingsGroup.Controls.Add(Me.FromDateEdit)
        Me.SettingsGroup.Controls.Add(Me.ToDateLabel)
        Me.SettingsGroup.Controls.Add(Me.txt_Den_ngay)
        Me.SettingsGroup.Location = New Point(12, 8)
        Me.SettingsGroup.Name = "SettingsGroup"
        Me.SettingsGroup.Size = New Size(616, 92)
        Me.SettingsGroup.TabIndex = 0
        Me.SettingsGroup.Text = "Thời gian"
        '
        'DatabaseListLabel
        '
        Me.DatabaseListLabel.Location = New Point(12, 24)
        Me.DatabaseListLabel.Name = "DatabaseListLabel"
        '
        'VoucherDateLabel
        '
        Me.VoucherDateLabel.Location = New Point(12, 46)
        Me.VoucherDateLabel.Name = "VoucherDateLabel"
        Me.VoucherDateLabel.Text = "Ngày chứng từ:"
        '
        'MonthLabel
        '
        Me.MonthLabel.Location = New Point(12, 68)
        Me.MonthLabel.Name = "MonthLabel"
        Me.MonthLabel.Text = "Tháng"
        '
        'MonthComboBox
        '
        Me.MonthComboBox.Location = New Point(56, 65)
        Me.MonthComboBox.Name = "MonthComboBox"
        Me.MonthComboBox.Size = New Size(60, 20)
        Me.MonthComboBox.TabIndex = 3
        '
        'FromDateLabel
        '
        Me.FromDateLabel.Location = New Point(140, 68)
        Me.FromDateLabel.Name = "FromDateLabel"
        Me.FromDateLabel.Text = "Từ ngày"
        '
        'FromDateEdit
        '
        Me.FromDateEdit.Location = New Point(196, 65)
        Me.FromDateEdit.Name = "FromDateEdit"
        Me.FromDateEdit.Size = New Size(100, 20)
        Me.FromDateEdit.TabIndex = 5
        '
        'ToDateLabel
        '
        Me.ToDateLabel.Location = New Point(316, 68)
        Me.ToDateLabel.Name = "ToDateLabel"
        Me.ToDateLabel.Text = "Đến ngày"
        '
        'txt_Den_ngay
        '
        Me.txt_Den_ngay.Location = New Point(376, 65)
        Me.txt_Den_ngay.Name = "txt_Den_ngay"
        Me.txt_Den_ngay.Size = New Size(100, 20)
        Me.txt_Den_ngay.TabIndex = 7
        '
        'AccountGridView
        '
        Me.AccountGridView.Name = "AccountGridView"
        '
        'AccountCodeEdit
        '
        Me.AccountCodeEdit.Location = New Point(12, 112)
        Me.AccountCodeEdit.Name = "AccountCodeEdit"
        Me.AccountCodeEdit.Size = New Size(300, 20)
        Me.AccountCodeEdit.TabIndex = 1
        '
        'SelectAllAccountsButton
        '
        Me.SelectAllAccountsButton.Location = New Point(320, 109)
        Me.SelectAllAccountsButton.Name = "SelectAllAccountsButton"
        Me.SelectAllAccountsButton.Size = New Size(100, 26)
        Me.SelectAllAccountsButton.TabIndex = 2
        Me.SelectAllAccountsButton.Text = "Tất cả TK"
        '
        'Cmd_ChonTungTK
        '
        Me.Cmd_ChonTungTK.Location = New Point(428, 109)
        Me.Cmd_ChonTungTK.Name = "Cmd_ChonTungTK"
        Me.Cmd_ChonTungTK.Size = New Size(100, 26)
        Me.Cmd_ChonTungTK.TabIndex = 3
        Me.Cmd_ChonTungTK.Text = "Chọn từng TK"
        '
        'Select152Button
        '
        Me.Select152Button.Location = New Point(12, 141)
        Me.Select152Button.Name = "Select152Button"
        Me.Select152Button.Size = New Size(56, 24)
        Me.Select152Button.TabIndex = 4
        Me.Select152Button.Text = "152"
        '
        'Select153Button
        '
        Me.Select153Button.Location = New Point(72, 141)
        Me.Select153Button.Name = "Select153Button"
        Me.Select153Button.Size = New Size(56, 24)
        Me.Select153Button.TabIndex = 5
        Me.Select153Button.Text = "153"
        '
        'Select155Button
        '
        Me.Select155Button.Location = New Point(132, 141)
        Me.Select155Button.Name = "Select155Button"
        Me.Select155Button.Size = New Size(56, 24)
        Me.Select155Button.TabIndex = 6
        Me.Select155Button.Text = "155"
        '
        'Select156Button
        '
        Me.Select156Button.Location = New Point(192, 141)
        Me.Select156Button.Name = "Select156Button"
        Me.Select156Button.Size = New Size(56, 24)
        Me.Select156Button.TabIndex = 7
        Me.Select156Button.Text = "156"
        '
        'Select157Button
        '
        Me.Select157Button.Location = New Point(252, 141)
        Me.Select157Button.Name = "Select157Button"
        Me.Select157Button.Size = New Size(56, 24)
        Me.Select157Button.TabIndex = 8
        Me.Select157Button.Text = "157"
        '
        'WarehouseLabel
        '
        Me.WarehouseLabel.Location = New Point(12, 178)
        Me.WarehouseLabel.Name = "WarehouseLabel"
        Me.WarehouseLabel.Text = "Mã kho"
        '
        'WarehouseCodeEdit
        '
        Me.WarehouseCodeEdit.Location = New Point(80, 175)
        Me.WarehouseCodeEdit.Name = "WarehouseCodeEdit"
        Me.WarehouseCodeEdit.Size = New Size(232, 20)
        Me.WarehouseCodeEdit.TabIndex = 10
        '
        'SelectAllWarehousesButton
        '
        Me.SelectAllWarehousesButton.Location = New Point(320, 172)
        Me.SelectAllWarehousesButton.Name = "SelectAllWarehousesButton"
        Me.SelectAllWarehousesButton.Size = New Size(100, 26)
        Me.SelectAllWarehousesButton.TabIndex = 11
        Me.SelectAllWarehousesButton.Text = "Tất cả kho"
        '
        'SelectWarehouseButton
        '
        Me.SelectWarehouseButton.Location = New Point(428, 172)
        Me.SelectWarehouseButton.Name = "SelectWarehouseButton"
        Me.SelectWarehouseButton.Size = New Size(100, 26)
        Me.SelectWarehouseButton.TabIndex = 12
        Me.SelectWarehouseButton.Text = "Chọn kho"
        '
        'UnprocessedWarehouseLabel
        '
        Me.UnprocessedWarehouseLabel.Location = New Point(12, 208)
        Me.UnprocessedWarehouseLabel.Name = "UnprocessedWarehouseLabel"
        Me.UnprocessedWarehouseLabel.Text = "Kho không xử lý"
        '
        'UnprocessedWarehouseEdit
        '
        Me.UnprocessedWarehouseEdit.Location = New Point(136, 205)
        Me.UnprocessedWarehouseEdit.Name = "UnprocessedWarehouseEdit"
        Me.UnprocessedWarehouseEdit.Size = New Size(392, 20)
        Me.UnprocessedWarehouseEdit.TabIndex = 14
        '
        'TransferCheck
        '
        Me.TransferCheck.Location = New Point(12, 234)
        Me.TransferCheck.Name = "TransferCheck"
        Me.TransferCheck.Size = New Size(200, 19)
        Me.TransferCheck.TabIndex = 15
        Me.TransferCheck.Text = "Xử lý chuyển kho"
        '
        'TransferOptionsGroup
        '
        Me.TransferOptionsGroup.Controls.Add(Me.TransferModeRadio)
        Me.TransferOptionsGroup.Location = New Point(12, 258)
        Me.TransferOptionsGroup.Name = "TransferOptionsGroup"
        Me.TransferOptionsGroup.Size = New Size(616, 60)
        Me.TransferOptionsGroup.TabIndex = 16
        Me.TransferOptionsGroup.Text = "Cách gộp chứng từ"
        '
        'TransferModeRadio
        '
        Me.TransferModeRadio.Location = New Point(8, 24)
        Me.TransferModeRadio.Name = "TransferModeRadio"
        Me.TransferModeRadio.Size = New Size(600, 28)
        Me.TransferModeRadio.TabIndex = 0
        Me.TransferModeRadio.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Gộp theo hóa đơn"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Gộp theo nghiệp vụ"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Không gộp"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Theo mã kho chọn")})
        '
        'Group_ChonMaKhoChuanCK
        '
        Me.Group_ChonMaKhoChuanCK.Controls.Add(Me.StandardWarehouseLabel)
        Me.Group_ChonMaKhoChuanCK.Controls.Add(Me.txt_MaKhoChuanCK)
        Me.Group_ChonMaKhoChuanCK.Location = New Point(12, 324)
        Me.Group_ChonMaKhoChuanCK.Name = "Group_ChonMaKhoChuanCK"
        Me.Group_ChonMaKhoChuanCK.Size = New Size(300, 60)
        Me.Group_ChonMaKhoChuanCK.TabIndex = 17
        Me.Group_ChonMaKhoChuanCK.Text = "Kho chuẩn chuyển kho"
        '
        'StandardWarehouseLabel
        '
        Me.StandardWarehouseLabel.Location = New Point(8, 30)
        Me.StandardWarehouseLabel.Name = "StandardWarehouseLabel"
        Me.StandardWarehouseLabel.Text = "Mã kho"
        '
        'txt_MaKhoChuanCK
        '
        Me.txt_MaKhoChuanCK.Location = New Point(76, 27)
        Me.txt_MaKhoChuanCK.Name = "txt_MaKhoChuanCK"
        Me.txt_MaKhoChuanCK.Size = New Size(220, 20)
        Me.txt_MaKhoChuanCK.TabIndex = 1
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.MergeByAccountCheck)
        Me.OptionsGroup.Controls.Add(Me.ExportToExcelCheck)
        Me.OptionsGroup.Location = New Point(320, 324)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New Size(308, 60)
        Me.OptionsGroup.TabIndex = 18
        Me.OptionsGroup.Text = "Tùy chọn"
        '
        'MergeByAccountCheck
        '
        Me.MergeByAccountCheck.Location = New Point(8, 26)
        Me.MergeByAccountCheck.Name = "MergeByAccountCheck"
        Me.MergeByAccountCheck.Size = New Size(140, 19)
        Me.MergeByAccountCheck.TabIndex = 0
        Me.MergeByAccountCheck.Text = "Gộp theo tài khoản"
        '
        'ExportToExcelCheck
        '
        Me.ExportToExcelCheck.Location = New Point(156, 26)
        Me.ExportToExcelCheck.Name = "ExportToExcelCheck"
        Me.ExportToExcelCheck.Size = New Size(140, 19)
        Me.ExportToExcelCheck.TabIndex = 1
        Me.ExportToExcelCheck.Text = "Xuất ra Excel"
        '
        'AllWarehousesCheck
        '
        Me.AllWarehousesCheck.Location = New Point(12, 392)
        Me.AllWarehousesCheck.Name = "AllWarehousesCheck"
        Me.AllWarehousesCheck.Size = New Size(200, 19)
        Me.AllWarehousesCheck.TabIndex = 19
        Me.AllWarehousesCheck.Text = "Bình quân tất cả kho"
        '
        'ClearPackageCheck
        '
        Me.ClearPackageCheck.Location = New Point(220, 392)
        Me.ClearPackageCheck.Name = "ClearPackageCheck"
        Me.ClearPackageCheck.Size = New Size(200, 19)
        Me.ClearPackageCheck.TabIndex = 20
        Me.ClearPackageCheck.Text = "Xóa phân phối vỏ"
        '
        'SoleProcessCheck
        '
        Me.SoleProcessCheck.Location = New Point(12, 416)
        Me.SoleProcessCheck.Name = "SoleProcessCheck"
        Me.SoleProcessCheck.Size = New Size(200, 19)
        Me.SoleProcessCheck.TabIndex = 21
        Me.SoleProcessCheck.Text = "Xử lý giá vốn riêng lẻ"
        '
        'ProcessUsdCheck
        '
        Me.ProcessUsdCheck.Location = New Point(220, 416)
        Me.ProcessUsdCheck.Name = "ProcessUsdCheck"
        Me.ProcessUsdCheck.Size = New Size(200, 19)
        Me.ProcessUsdCheck.TabIndex = 22
        Me.ProcessUsdCheck.Text = "Xử lý USD"
        '
        'ProcessGroup
        '
        Me.ProcessGroup.Controls.Add(Me.StockLabel)
        Me.ProcessGroup.Controls.Add(Me.ProgressBar)
        Me.ProcessGroup.Controls.Add(Me.ProcessCostButton)
        Me.ProcessGroup.Controls.Add(Me.ProcessButton)
        Me.ProcessGroup.Controls.Add(Me.Cmd_Thoat)
        Me.ProcessGroup.Location = New Point(12, 442)
        Me.ProcessGroup.Name = "ProcessGroup"
        Me.ProcessGroup.Size = New Size(616, 100)
        Me.ProcessGroup.TabIndex = 23
        Me.ProcessGroup.Text = "Thực hiện"
        '
        'StockLabel
        '
        Me.StockLabel.Location = New Point(12, 26)
        Me.StockLabel.Name = "StockLabel"
        Me.StockLabel.Text = "Tính tồn đầu kỳ trước khi xử lý chuyển kho"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New Point(12, 46)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New Size(380, 20)
        Me.ProgressBar.TabIndex = 1
        '
        'ProcessCostButton
        '
        Me.ProcessCostButton.Location = New Point(12, 70)
        Me.ProcessCostButton.Name = "ProcessCostButton"
        Me.ProcessCostButton.Size = New Size(120, 24)
        Me.ProcessCostButton.TabIndex = 2
        Me.ProcessCostButton.Text = "Xử lý giá vốn"
        '
        'ProcessButton
        '
        Me.ProcessButton.Location = New Point(400, 46)
        Me.ProcessButton.Name = "ProcessButton"
        Me.ProcessButton.Size = New Size(100, 28)
        Me.ProcessButton.TabIndex = 3
        Me.ProcessButton.Text = "Xử lý"
        '
        'Cmd_Thoat
        '
        Me.Cmd_Thoat.Location = New Point(506, 46)
        Me.Cmd_Thoat.Name = "Cmd_Thoat"
        Me.Cmd_Thoat.Size = New Size(100, 28)
        Me.Cmd_Thoat.TabIndex = 4
        Me.Cmd_Thoat.Text = "Thoát"
        '
        'WarehouseTransferForm
        '
        Me.ClientSize = New Size(640, 560)
        Me.Controls.Add(Me.SettingsGroup)
        Me.Controls.Add(Me.AccountCodeEdit)
        Me.Controls.Add(Me.SelectAllAccountsButton)
        Me.Controls.Add(Me.Cmd_ChonTungTK)
        Me.Controls.Add(Me.Select152Button)
        Me.Controls.Add(Me.Select153Button)
        Me.Controls.Add(Me.Select155Button)
        Me.Controls.Add(Me.Select156Button)
        Me.Controls.Add(Me.Select157Button)
        Me.Controls.Add(Me.WarehouseLabel)
        Me.Controls.Add(Me.WarehouseCodeEdit)
        Me.Controls.Add(Me.SelectAllWarehousesButton)
        Me.Controls.Add(Me.SelectWarehouseButton)
        Me.Controls.Add(Me.UnprocessedWarehouseLabel)
        Me.Controls.Add(Me.UnprocessedWarehouseEdit)
        Me.Controls.Add(Me.TransferCheck)
        Me.Controls.Add(Me.TransferOptionsGroup)
        Me.Controls.Add(Me.Group_ChonMaKhoChuanCK)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.AllWarehousesCheck)
        Me.Controls.Add(Me.ClearPackageCheck)
        Me.Controls.Add(Me.SoleProcessCheck)
        Me.Controls.Add(Me.ProcessUsdCheck)
        Me.Controls.Add(Me.ProcessGroup)
        Me.KeyPreview = True
        Me.Name = "WarehouseTransferForm"
        Me.Text = "Xử lý chuyển kho"
        Me.ResumeLayout(False)
    End Sub

End Class
