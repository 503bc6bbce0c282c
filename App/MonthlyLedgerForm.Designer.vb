<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonthlyLedgerForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ActionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SoleProcessCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ResultGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyTypeRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CostValueCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TransferCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PickAccountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PickAllAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToMonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToMonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromMonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromMonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents MonthProcessingGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LoanTypeGroup As DevExpress.XtraEditors.RadioGroup
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.VoucherDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MonthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MonthCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ActionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProcessButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SoleProcessCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ToDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FromDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FromDateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ToDateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ResultGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.AccountCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CurrencyTypeRadio = New DevExpress.XtraEditors.RadioGroup()
        Me.CostValueCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TransferCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PickAccountButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PickAllAccountsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToMonthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ToMonthCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FromMonthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FromMonthCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.MonthProcessingGroup = New DevExpress.XtraEditors.RadioGroup()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LoanTypeGroup = New DevExpress.XtraEditors.RadioGroup()
        Me.SuspendLayout()
        '
        'CaptionLabel
        '
        Me.CaptionLabel.Location = New Point(12, 10)
        Me.CaptionLabel.Name = "CaptionLabel"
        Me.CaptionLabel.Text = "XỬ LÝ SỐ PHÁT SINH MƯỢN - TRẢ THEO THÁNG"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.MonthProcessingGroup)
        Me.GroupControl2.Controls.Add(Me.MonthLabel)
        Me.GroupControl2.Controls.Add(Me.MonthCombo)
        Me.GroupControl2.Controls.Add(Me.FromMonthLabel)
        Me.GroupControl2.Controls.Add(Me.FromMonthCombo)
        Me.GroupControl2.Controls.Add(Me.ToMonthLabel)
        Me.GroupControl2.Controls.Add(Me.ToMonthCombo)
        Me.GroupControl2.Controls.Add(Me.VoucherDateLabel)
        Me.GroupControl2.Controls.Add(Me.FromDateLabel)
        Me.GroupControl2.Controls.Add(Me.FromDateEdit)
        Me.GroupControl2.Controls.Add(Me.ToDateLabel)
        Me.GroupControl2.Controls.Add(Me.ToDateEdit)
        Me.GroupControl2.Location = New Point(12, 36)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New Size(576, 150)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Thời gian xử lý"
        '
        'MonthProcessingGroup
        '
        Me.MonthProcessingGroup.Location = New Point(12, 26)
        Me.MonthProcessingGroup.Name = "MonthProcessingGroup"
        Me.MonthProcessingGroup.Size = New Size(330, 28)
        Me.MonthProcessingGroup.TabIndex = 0
        Me.MonthProcessingGroup.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Theo tháng"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Theo khoảng thời gian")})
        '
        'MonthLabel
        '
        Me.MonthLabel.Location = New Point(12, 66)
        Me.MonthLabel.Name = "MonthLabel"
        Me.MonthLabel.Text = "Tháng"
        '
        'MonthCombo
        '
        Me.MonthCombo.Location = New Point(90, 63)
        Me.MonthCombo.Name = "MonthCombo"
        Me.MonthCombo.Size = New Size(100, 20)
        Me.MonthCombo.TabIndex = 2
        '
        'FromMonthLabel
        '
        Me.FromMonthLabel.Location = New Point(210, 66)
        Me.FromMonthLabel.Name = "FromMonthLabel"
        Me.FromMonthLabel.Text = "Từ tháng"
        '
        'FromMonthCombo
        '
        Me.FromMonthCombo.Location = New Point(270, 63)
        Me.FromMonthCombo.Name = "FromMonthCombo"
        Me.FromMonthCombo.Size = New Size(60, 20)
        Me.FromMonthCombo.TabIndex = 4
        '
        'ToMonthLabel
        '
        Me.ToMonthLabel.Location = New Point(350, 66)
        Me.ToMonthLabel.Name = "ToMonthLabel"
        Me.ToMonthLabel.Text = "Đến tháng"
        '
        'ToMonthCombo
        '
        Me.ToMonthCombo.Location = New Point(414, 63)
        Me.ToMonthCombo.Name = "ToMonthCombo"
        Me.ToMonthCombo.Size = New Size(60, 20)
        Me.ToMonthCombo.TabIndex = 6
        '
        'VoucherDateLabel
        '
        Me.VoucherDateLabel.Location = New Point(12, 98)
        Me.VoucherDateLabel.Name = "VoucherDateLabel"
        Me.VoucherDateLabel.Text = "Ngày chứng từ:"
        '
        'FromDateLabel
        '
        Me.FromDateLabel.Location = New Point(12, 122)
        Me.FromDateLabel.Name = "FromDateLabel"
        Me.FromDateLabel.Text = "Từ ngày"
        '
        'FromDateEdit
        '
        Me.FromDateEdit.Location = New Point(90, 119)
        Me.FromDateEdit.Name = "FromDateEdit"
        Me.FromDateEdit.Size = New Size(100, 20)
        Me.FromDateEdit.TabIndex = 9
        '
        'ToDateLabel
        '
        Me.ToDateLabel.Location = New Point(210, 122)
        Me.ToDateLabel.Name = "ToDateLabel"
        Me.ToDateLabel.Text = "Đến ngày"
        '
        'ToDateEdit
        '
        Me.ToDateEdit.Location = New Point(270, 119)
        Me.ToDateEdit.Name = "ToDateEdit"
        Me.ToDateEdit.Size = New Size(100, 20)
        Me.ToDateEdit.TabIndex = 11
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.AccountCodeEdit)
        Me.FilterGroup.Controls.Add(Me.PickAccountButton)
        Me.FilterGroup.Controls.Add(Me.PickAllAccountsButton)
        Me.FilterGroup.Controls.Add(Me.CurrencyTypeRadio)
        Me.FilterGroup.Location = New Point(12, 192)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New Size(576, 96)
        Me.FilterGroup.TabIndex = 2
        Me.FilterGroup.Text = "Tài khoản xử lý"
        '
        'AccountCodeEdit
        '
        Me.AccountCodeEdit.Location = New Point(12, 28)
        Me.AccountCodeEdit.Name = "AccountCodeEdit"
        Me.AccountCodeEdit.Size = New Size(330, 20)
        Me.AccountCodeEdit.TabIndex = 0
        '
        'PickAccountButton
        '
        Me.PickAccountButton.Location = New Point(350, 25)
        Me.PickAccountButton.Name = "PickAccountButton"
        Me.PickAccountButton.Size = New Size(100, 26)
        Me.PickAccountButton.TabIndex = 1
        Me.PickAccountButton.Text = "Chọn TK"
        '
        'PickAllAccountsButton
        '
        Me.PickAllAccountsButton.Location = New Point(458, 25)
        Me.PickAllAccountsButton.Name = "PickAllAccountsButton"
        Me.PickAllAccountsButton.Size = New Size(106, 26)
        Me.PickAllAccountsButton.TabIndex = 2
        Me.PickAllAccountsButton.Text = "Tất cả TK"
        '
        'CurrencyTypeRadio
        '
        Me.CurrencyTypeRadio.Location = New Point(12, 58)
        Me.CurrencyTypeRadio.Name = "CurrencyTypeRadio"
        Me.CurrencyTypeRadio.Size = New Size(330, 28)
        Me.CurrencyTypeRadio.TabIndex = 3
        Me.CurrencyTypeRadio.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Tiền VNĐ"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Ngoại tệ")})
        '
        'ResultGridView
        '
        Me.ResultGridView.Name = "ResultGridView"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.LoanTypeGroup)
        Me.OptionsGroup.Controls.Add(Me.CostValueCheck)
        Me.OptionsGroup.Controls.Add(Me.TransferCheck)
        Me.OptionsGroup.Controls.Add(Me.SoleProcessCheck)
        Me.OptionsGroup.Location = New Point(12, 294)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New Size(576, 92)
        Me.OptionsGroup.TabIndex = 3
        Me.OptionsGroup.Text = "Tùy chọn"
        '
        'LoanTypeGroup
        '
        Me.LoanTypeGroup.Location = New Point(12, 26)
        Me.LoanTypeGroup.Name = "LoanTypeGroup"
        Me.LoanTypeGroup.Size = New Size(552, 28)
        Me.LoanTypeGroup.TabIndex = 0
        Me.LoanTypeGroup.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Nhập mượn - nhập trả"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Xuất mượn - xuất trả")})
        '
        'CostValueCheck
        '
        Me.CostValueCheck.Location = New Point(12, 62)
        Me.CostValueCheck.Name = "CostValueCheck"
        Me.CostValueCheck.Size = New Size(170, 19)
        Me.CostValueCheck.TabIndex = 1
        Me.CostValueCheck.Text = "Tính giá trị vốn"
        '
        'TransferCheck
        '
        Me.TransferCheck.Location = New Point(190, 62)
        Me.TransferCheck.Name = "TransferCheck"
        Me.TransferCheck.Size = New Size(170, 19)
        Me.TransferCheck.TabIndex = 2
        Me.TransferCheck.Text = "Kết chuyển"
        '
        'SoleProcessCheck
        '
        Me.SoleProcessCheck.Location = New Point(368, 62)
        Me.SoleProcessCheck.Name = "SoleProcessCheck"
        Me.SoleProcessCheck.Size = New Size(190, 19)
        Me.SoleProcessCheck.TabIndex = 3
        Me.SoleProcessCheck.Text = "Xử lý riêng lẻ"
        '
        'ActionGroup
        '
        Me.ActionGroup.Controls.Add(Me.ProgressBar)
        Me.ActionGroup.Controls.Add(Me.ProcessButton)
        Me.ActionGroup.Controls.Add(Me.CloseButton)
        Me.ActionGroup.Location = New Point(12, 392)
        Me.ActionGroup.Name = "ActionGroup"
        Me.ActionGroup.Size = New Size(576, 66)
        Me.ActionGroup.TabIndex = 4
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New Point(12, 28)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New Size(300, 20)
        Me.ProgressBar.TabIndex = 0
        '
        'ProcessButton
        '
        Me.ProcessButton.Location = New Point(330, 24)
        Me.ProcessButton.Name = "ProcessButton"
        Me.ProcessButton.Size = New Size(110, 28)
        Me.ProcessButton.TabIndex = 1
        Me.ProcessButton.Text = "Xử lý"
        '
        'CloseButton
        '
        Me.CloseButton.Location = New Point(454, 24)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New Size(110, 28)
        Me.CloseButton.TabIndex = 2
        Me.CloseButton.Text = "Thoát"
        '
        'MonthlyLedgerForm
        '
        Me.ClientSize = New Size(600, 470)
        Me.Controls.Add(Me.CaptionLabel)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.ActionGroup)
        Me.KeyPreview = True
        Me.Name = "MonthlyLedgerForm"
        Me.Text = "Xử lý nhập mượn - xuất trả trong tháng"
        Me.ResumeLayout(False)
    End Sub

End Class
