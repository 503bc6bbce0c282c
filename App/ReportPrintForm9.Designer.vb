<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrintForm9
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

    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ColorModeRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ListAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RegionCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents SalesRepCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents VoucherTypeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ContractNoCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CustomerCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Cbo_nhom_hh As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents DmcoCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents MarketingCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_nv_ban As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DmcoLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProductGroupLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RegionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MarketingLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DebitAccountEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents DebitAccountLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents VoucherTypeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RevenueAccountEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents RevenueAccountLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CustomerLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ContractNoLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PrintDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents PrintDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtDenNgay As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents FromDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents cboThang As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ToDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FromDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SortEditor As DevExpress.XtraEditors.TextEdit
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ColorModeRadio = New DevExpress.XtraEditors.RadioGroup()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ListAllButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExitButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CmdOK = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.RegionCombo = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.SalesRepCombo = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.VoucherTypeCombo = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.ContractNoCombo = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.CustomerCombo = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.Cbo_nhom_hh = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.DmcoCombo = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.MarketingCombo = New Infragistics.Win.UltraWinGrid.UltraCombo()
        Me.TitleLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl_nv_ban = New Infragistics.Win.Misc.UltraLabel()
        Me.DmcoLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.ProductGroupLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.RegionLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.MarketingLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.DebitAccountEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.DebitAccountLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.VoucherTypeLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.RevenueAccountEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.RevenueAccountLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.CustomerLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.ContractNoLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.PrintDateEditor = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.PrintDateLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtDenNgay = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.FromDateEditor = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.cboThang = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ToDateLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.FromDateLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.MonthLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.SortEditor = New DevExpress.XtraEditors.TextEdit()
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.Location = New Point(12, 10)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New Size(600, 18)
        Me.TitleLabel.Text = "LỌC DỮ LIỆU BÁO CÁO"
        '
        'MonthLabel
        '
        Me.MonthLabel.Location = New Point(12, 42)
        Me.MonthLabel.Name = "MonthLabel"
        Me.MonthLabel.Size = New Size(60, 16)
        Me.MonthLabel.Text = "Tháng"
        '
        'cboThang
        '
        Me.cboThang.Location = New Point(90, 39)
        Me.cboThang.Name = "cboThang"
        Me.cboThang.Size = New Size(70, 20)
        Me.cboThang.TabIndex = 2
        '
        'FromDateLabel
        '
        Me.FromDateLabel.Location = New Point(180, 42)
        Me.FromDateLabel.Name = "FromDateLabel"
        Me.FromDateLabel.Size = New Size(60, 16)
        Me.FromDateLabel.Text = "Từ ngày"
        '
        'FromDateEditor
        '
        Me.FromDateEditor.Location = New Point(246, 39)
        Me.FromDateEditor.Name = "FromDateEditor"
        Me.FromDateEditor.Size = New Size(110, 20)
        Me.FromDateEditor.TabIndex = 4
        '
        'ToDateLabel
        '
        Me.ToDateLabel.Location = New Point(376, 42)
        Me.ToDateLabel.Name = "ToDateLabel"
        Me.ToDateLabel.Size = New Size(60, 16)
        Me.ToDateLabel.Text = "Đến ngày"
        '
        'TxtDenNgay
        '
        Me.TxtDenNgay.Location = New Point(442, 39)
        Me.TxtDenNgay.Name = "TxtDenNgay"
        Me.TxtDenNgay.Size = New Size(110, 20)
        Me.TxtDenNgay.TabIndex = 6
        '
        'PrintDateLabel
        '
        Me.PrintDateLabel.Location = New Point(12, 72)
        Me.PrintDateLabel.Name = "PrintDateLabel"
        Me.PrintDateLabel.Size = New Size(60, 16)
        Me.PrintDateLabel.Text = "Ngày in"
        '
        'PrintDateEditor
        '
        Me.PrintDateEditor.Location = New Point(90, 69)
        Me.PrintDateEditor.Name = "PrintDateEditor"
        Me.PrintDateEditor.Size = New Size(110, 20)
        Me.PrintDateEditor.TabIndex = 8
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.RegionLabel)
        Me.FilterGroup.Controls.Add(Me.RegionCombo)
        Me.FilterGroup.Controls.Add(Me.lbl_nv_ban)
        Me.FilterGroup.Controls.Add(Me.SalesRepCombo)
        Me.FilterGroup.Controls.Add(Me.CustomerLabel)
        Me.FilterGroup.Controls.Add(Me.CustomerCombo)
        Me.FilterGroup.Controls.Add(Me.ContractNoLabel)
        Me.FilterGroup.Controls.Add(Me.ContractNoCombo)
        Me.FilterGroup.Controls.Add(Me.ProductGroupLabel)
        Me.FilterGroup.Controls.Add(Me.Cbo_nhom_hh)
        Me.FilterGroup.Controls.Add(Me.DmcoLabel)
        Me.FilterGroup.Controls.Add(Me.DmcoCombo)
        Me.FilterGroup.Controls.Add(Me.MarketingLabel)
        Me.FilterGroup.Controls.Add(Me.MarketingCombo)
        Me.FilterGroup.Location = New Point(12, 100)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New Size(616, 250)
        Me.FilterGroup.TabIndex = 9
        Me.FilterGroup.Text = "Điều kiện lọc"
        '
        'RegionLabel
        '
        Me.RegionLabel.Location = New Point(12, 29)
        Me.RegionLabel.Name = "RegionLabel"
        Me.RegionLabel.Size = New Size(110, 16)
        Me.RegionLabel.Text = "Vùng"
        '
        'RegionCombo
        '
        Me.RegionCombo.Location = New Point(130, 26)
        Me.RegionCombo.Name = "RegionCombo"
        Me.RegionCombo.Size = New Size(300, 20)
        Me.RegionCombo.TabIndex = 1
        '
        'lbl_nv_ban
        '
        Me.lbl_nv_ban.Location = New Point(12, 59)
        Me.lbl_nv_ban.Name = "lbl_nv_ban"
        Me.lbl_nv_ban.Size = New Size(110, 16)
        Me.lbl_nv_ban.Text = "Nhân viên bán"
        '
        'SalesRepCombo
        '
        Me.SalesRepCombo.Location = New Point(130, 56)
        Me.SalesRepCombo.Name = "SalesRepCombo"
        Me.SalesRepCombo.Size = New Size(300, 20)
        Me.SalesRepCombo.TabIndex = 3
        '
        'CustomerLabel
        '
        Me.CustomerLabel.Location = New Point(12, 89)
        Me.CustomerLabel.Name = "CustomerLabel"
        Me.CustomerLabel.Size = New Size(110, 16)
        Me.CustomerLabel.Text = "Khách hàng"
        '
        'CustomerCombo
        '
        Me.CustomerCombo.Location = New Point(130, 86)
        Me.CustomerCombo.Name = "CustomerCombo"
        Me.CustomerCombo.Size = New Size(300, 20)
        Me.CustomerCombo.TabIndex = 5
        '
        'ContractNoLabel
        '
        Me.ContractNoLabel.Location = New Point(12, 119)
        Me.ContractNoLabel.Name = "ContractNoLabel"
        Me.ContractNoLabel.Size = New Size(110, 16)
        Me.ContractNoLabel.Text = "Số hợp đồng"
        '
        'ContractNoCombo
        '
        Me.ContractNoCombo.Location = New Point(130, 116)
        Me.ContractNoCombo.Name = "ContractNoCombo"
        Me.ContractNoCombo.Size = New Size(300, 20)
        Me.ContractNoCombo.TabIndex = 7
        '
        'ProductGroupLabel
        '
        Me.ProductGroupLabel.Location = New Point(12, 149)
        Me.ProductGroupLabel.Name = "ProductGroupLabel"
        Me.ProductGroupLabel.Size = New Size(110, 16)
        Me.ProductGroupLabel.Text = "Nhóm hàng"
        '
        'Cbo_nhom_hh
        '
        Me.Cbo_nhom_hh.Location = New Point(130, 146)
        Me.Cbo_nhom_hh.Name = "Cbo_nhom_hh"
        Me.Cbo_nhom_hh.Size = New Size(300, 20)
        Me.Cbo_nhom_hh.TabIndex = 9
        '
        'DmcoLabel
        '
        Me.DmcoLabel.Location = New Point(12, 179)
        Me.DmcoLabel.Name = "DmcoLabel"
        Me.DmcoLabel.Size = New Size(110, 16)
        Me.DmcoLabel.Text = "Cơ quan"
        '
        'DmcoCombo
        '
        Me.DmcoCombo.Location = New Point(130, 176)
        Me.DmcoCombo.Name = "DmcoCombo"
        Me.DmcoCombo.Size = New Size(300, 20)
        Me.DmcoCombo.TabIndex = 11
        '
        'MarketingLabel
        '
        Me.MarketingLabel.Location = New Point(12, 209)
        Me.MarketingLabel.Name = "MarketingLabel"
        Me.MarketingLabel.Size = New Size(110, 16)
        Me.MarketingLabel.Text = "Tiếp thị"
        '
        'MarketingCombo
        '
        Me.MarketingCombo.Location = New Point(130, 206)
        Me.MarketingCombo.Name = "MarketingCombo"
        Me.MarketingCombo.Size = New Size(300, 20)
        Me.MarketingCombo.TabIndex = 13
        '
        'DebitAccountLabel
        '
        Me.DebitAccountLabel.Location = New Point(12, 363)
        Me.DebitAccountLabel.Name = "DebitAccountLabel"
        Me.DebitAccountLabel.Size = New Size(110, 16)
        Me.DebitAccountLabel.Text = "TK nợ"
        '
        'DebitAccountEditor
        '
        Me.DebitAccountEditor.Location = New Point(142, 360)
        Me.DebitAccountEditor.Name = "DebitAccountEditor"
        Me.DebitAccountEditor.Size = New Size(300, 20)
        Me.DebitAccountEditor.TabIndex = 11
        '
        'VoucherTypeLabel
        '
        Me.VoucherTypeLabel.Location = New Point(12, 393)
        Me.VoucherTypeLabel.Name = "VoucherTypeLabel"
        Me.VoucherTypeLabel.Size = New Size(110, 16)
        Me.VoucherTypeLabel.Text = "Loại TK"
        '
        'VoucherTypeCombo
        '
        Me.VoucherTypeCombo.Location = New Point(142, 390)
        Me.VoucherTypeCombo.Name = "VoucherTypeCombo"
        Me.VoucherTypeCombo.Size = New Size(300, 20)
        Me.VoucherTypeCombo.TabIndex = 13
        '
        'RevenueAccountLabel
        '
        Me.RevenueAccountLabel.Location = New Point(12, 423)
        Me.RevenueAccountLabel.Name = "RevenueAccountLabel"
        Me.RevenueAccountLabel.Size = New Size(110, 16)
        Me.RevenueAccountLabel.Text = "TK doanh thu"
        '
        'RevenueAccountEditor
        '
        Me.RevenueAccountEditor.Location = New Point(142, 420)
        Me.RevenueAccountEditor.Name = "RevenueAccountEditor"
        Me.RevenueAccountEditor.Size = New Size(300, 20)
        Me.RevenueAccountEditor.TabIndex = 15
        '
        'SortEditor
        '
        Me.SortEditor.Location = New Point(142, 450)
        Me.SortEditor.Name = "SortEditor"
        Me.SortEditor.Size = New Size(300, 20)
        Me.SortEditor.TabIndex = 16
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.ColorModeRadio)
        Me.OptionsGroup.Location = New Point(456, 360)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New Size(172, 90)
        Me.OptionsGroup.TabIndex = 17
        Me.OptionsGroup.Text = "Màu in"
        '
        'ColorModeRadio
        '
        Me.ColorModeRadio.Location = New Point(8, 24)
        Me.ColorModeRadio.Name = "ColorModeRadio"
        Me.ColorModeRadio.Size = New Size(156, 58)
        Me.ColorModeRadio.TabIndex = 0
        Me.ColorModeRadio.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("1", "In màu"), New DevExpress.XtraEditors.Controls.RadioGroupItem("0", "Trắng đen")})
        Me.ColorModeRadio.SelectedIndex = 0
        '
        'StatusLabel
        '
        Me.StatusLabel.Location = New Point(12, 482)
        Me.StatusLabel.Name = "StatusLabel"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New Point(12, 504)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New Size(300, 20)
        Me.ProgressBar.TabIndex = 19
        '
        'CmdOK
        '
        Me.CmdOK.Location = New Point(320, 500)
        Me.CmdOK.Name = "CmdOK"
        Me.CmdOK.Size = New Size(100, 28)
        Me.CmdOK.TabIndex = 20
        Me.CmdOK.Text = "Đồng ý"
        '
        'ListAllButton
        '
        Me.ListAllButton.Location = New Point(424, 500)
        Me.ListAllButton.Name = "ListAllButton"
        Me.ListAllButton.Size = New Size(100, 28)
        Me.ListAllButton.TabIndex = 21
        Me.ListAllButton.Text = "Xuất Excel"
        '
        'ExitButton
        '
        Me.ExitButton.Location = New Point(528, 500)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New Size(100, 28)
        Me.ExitButton.TabIndex = 22
        Me.ExitButton.Text = "Thoát"
        '
        'ReportPrintForm9
        '
        Me.ClientSize = New Size(640, 560)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.MonthLabel)
        Me.Controls.Add(Me.cboThang)
        Me.Controls.Add(Me.FromDateLabel)
        Me.Controls.Add(Me.FromDateEditor)
        Me.Controls.Add(Me.ToDateLabel)
        Me.Controls.Add(Me.TxtDenNgay)
        Me.Controls.Add(Me.PrintDateLabel)
        Me.Controls.Add(Me.PrintDateEditor)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.DebitAccountLabel)
        Me.Controls.Add(Me.DebitAccountEditor)
        Me.Controls.Add(Me.VoucherTypeLabel)
        Me.Controls.Add(Me.VoucherTypeCombo)
        Me.Controls.Add(Me.RevenueAccountLabel)
        Me.Controls.Add(Me.RevenueAccountEditor)
        Me.Controls.Add(Me.SortEditor)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.CmdOK)
        Me.Controls.Add(Me.ListAllButton)
        Me.Controls.Add(Me.ExitButton)
        Me.KeyPreview = True
        Me.Name = "ReportPrintForm9"
        Me.Text = "Báo cáo"
        Me.ResumeLayout(False)
    End Sub

End Class
