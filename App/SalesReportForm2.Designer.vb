Imports DevExpress.XtraEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalesReportForm2
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New UltraLabel()
        HeaderLabel = New UltraLabel()
        GroupBox2 = New UltraGroupBox()
        GroupBox4 = New UltraGroupBox()
        ProgressBar = New ProgressBarControl()
        ListAllButton = New SimpleButton()
        OkButton = New SimpleButton()
        ExitButton = New SimpleButton()
        MonthLabel = New UltraLabel()
        MonthComboEditor = New UltraComboEditor()
        FromDateLabel = New UltraLabel()
        FromDateEditor = New UltraDateTimeEditor()
        ToDateLabel = New UltraLabel()
        TxtDenNgay = New UltraDateTimeEditor()
        PrintDateLabel = New UltraLabel()
        PrintDateEditor = New UltraDateTimeEditor()
        lbl_dstk_doanhthu = New UltraLabel()
        RevenueListEditor = New UltraComboEditor()
        CustomerCodeLabel = New UltraLabel()
        CustomerCombo = New UltraCombo()
        Lbl_so_hopdong = New UltraLabel()
        ContractCombo = New UltraCombo()
        VoucherCodeLabel = New UltraLabel()
        VoucherCombo = New UltraCombo()
        ProductGroupLabel = New UltraLabel()
        Cbo_nhom_hh = New UltraCombo()
        RegionCodeLabel = New UltraLabel()
        RegionCombo = New UltraCombo()
        MarketCodeLabel = New UltraLabel()
        Cbo_ma_tiep_thi = New UltraCombo()
        DmcoCodeLabel = New UltraLabel()
        CompanyCombo = New UltraCombo()
        SalesStaffLabel = New UltraLabel()
        SalesStaffCombo = New UltraCombo()
        SortTextEdit = New TextEdit()
        PrintTemplateOptions = New UltraOptionSet()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 8, 560, 22)
        TitleLabel.Text = "DOANH SỐ BÁN HÀNG THEO TÀI KHOẢN"
        TitleLabel.Font = New Font("Tahoma", 11!, FontStyle.Bold)
        HeaderLabel.Bounds = New Rectangle(12, 30, 560, 18)
        HeaderLabel.Text = "Số liệu từ các hoá đơn bán hàng"
        GroupBox2.Bounds = New Rectangle(12, 50, 560, 222)
        GroupBox2.Text = "Điều kiện lọc"
        GroupBox4.Bounds = New Rectangle(12, 278, 560, 50)
        GroupBox4.Text = "Mẫu in"
        ProgressBar.Bounds = New Rectangle(12, 334, 560, 14)
        ListAllButton.Bounds = New Rectangle(292, 356, 86, 26)
        ListAllButton.Text = "Tất cả"
        OkButton.Bounds = New Rectangle(386, 356, 86, 26)
        OkButton.Text = "Nhận"
        ExitButton.Bounds = New Rectangle(480, 356, 86, 26)
        ExitButton.Text = "Thoát"
        MonthLabel.Bounds = New Rectangle(10, 24, 75, 20)
        MonthLabel.Text = "Tháng"
        MonthComboEditor.Bounds = New Rectangle(90, 22, 60, 21)
        FromDateLabel.Bounds = New Rectangle(170, 24, 55, 20)
        FromDateLabel.Text = "Từ ngày"
        FromDateEditor.Bounds = New Rectangle(230, 22, 100, 21)
        ToDateLabel.Bounds = New Rectangle(345, 24, 60, 20)
        ToDateLabel.Text = "Đến ngày"
        TxtDenNgay.Bounds = New Rectangle(410, 22, 100, 21)
        PrintDateLabel.Bounds = New Rectangle(10, 52, 75, 20)
        PrintDateLabel.Text = "Ngày in"
        PrintDateEditor.Bounds = New Rectangle(90, 50, 100, 21)
        lbl_dstk_doanhthu.Bounds = New Rectangle(210, 52, 115, 20)
        lbl_dstk_doanhthu.Text = "TK doanh thu"
        RevenueListEditor.Bounds = New Rectangle(330, 50, 180, 21)
        CustomerCodeLabel.Bounds = New Rectangle(10, 80, 75, 20)
        CustomerCodeLabel.Text = "Khách hàng"
        CustomerCombo.Bounds = New Rectangle(90, 78, 180, 21)
        Lbl_so_hopdong.Bounds = New Rectangle(290, 80, 85, 20)
        Lbl_so_hopdong.Text = "Số hợp đồng"
        ContractCombo.Bounds = New Rectangle(380, 78, 170, 21)
        VoucherCodeLabel.Bounds = New Rectangle(10, 108, 75, 20)
        VoucherCodeLabel.Text = "Mã chứng từ"
        VoucherCombo.Bounds = New Rectangle(90, 106, 180, 21)
        ProductGroupLabel.Bounds = New Rectangle(290, 108, 85, 20)
        ProductGroupLabel.Text = "Nhóm hàng"
        Cbo_nhom_hh.Bounds = New Rectangle(380, 106, 170, 21)
        RegionCodeLabel.Bounds = New Rectangle(10, 136, 75, 20)
        RegionCodeLabel.Text = "Vùng"
        RegionCombo.Bounds = New Rectangle(90, 134, 180, 21)
        MarketCodeLabel.Bounds = New Rectangle(290, 136, 85, 20)
        MarketCodeLabel.Text = "Mã tiếp thị"
        Cbo_ma_tiep_thi.Bounds = New Rectangle(380, 134, 170, 21)
        DmcoCodeLabel.Bounds = New Rectangle(10, 164, 75, 20)
        DmcoCodeLabel.Text = "Công ty"
        CompanyCombo.Bounds = New Rectangle(90, 162, 180, 21)
        SalesStaffLabel.Bounds = New Rectangle(290, 164, 85, 20)
        SalesStaffLabel.Text = "NV bán hàng"
        SalesStaffCombo.Bounds = New Rectangle(380, 162, 170, 21)
        SortTextEdit.Bounds = New Rectangle(90, 190, 180, 21)
        PrintTemplateOptions.Bounds = New Rectangle(8, 18, 540, 26)
        PrintTemplateOptions.Items.Add(0, "Theo tài khoản doanh thu") : PrintTemplateOptions.Items.Add(1, "Theo tài khoản nợ")
        GroupBox2.Controls.AddRange(New Control() {MonthLabel, MonthComboEditor, FromDateLabel, FromDateEditor, ToDateLabel, TxtDenNgay, PrintDateLabel, PrintDateEditor, lbl_dstk_doanhthu, RevenueListEditor, CustomerCodeLabel, CustomerCombo, Lbl_so_hopdong, ContractCombo, VoucherCodeLabel, VoucherCombo, ProductGroupLabel, Cbo_nhom_hh, RegionCodeLabel, RegionCombo, MarketCodeLabel, Cbo_ma_tiep_thi, DmcoCodeLabel, CompanyCombo, SalesStaffLabel, SalesStaffCombo, SortTextEdit})
        GroupBox4.Controls.AddRange(New Control() {PrintTemplateOptions})
        ClientSize = New Size(584, 394)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Doanh số bán hàng theo tài khoản"
        Controls.AddRange(New Control() {TitleLabel, HeaderLabel, GroupBox2, GroupBox4, ProgressBar, ListAllButton, OkButton, ExitButton})
        Name = "SalesReportForm2"
        ResumeLayout(False)
        PerformLayout()
    End Sub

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

    Friend WithEvents FromDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents MonthComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ToDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FromDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtDenNgay As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents PrintDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents PrintDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PrintTemplateOptions As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents CustomerCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Lbl_so_hopdong As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ListAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lbl_dstk_doanhthu As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RevenueListEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents VoucherCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProductGroupLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RegionCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MarketCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DmcoCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SalesStaffLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents RegionCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents SalesStaffCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents VoucherCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ContractCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CustomerCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Cbo_nhom_hh As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CompanyCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Cbo_ma_tiep_thi As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents HeaderLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SortTextEdit As DevExpress.XtraEditors.TextEdit
End Class
