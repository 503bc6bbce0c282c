Imports DevExpress.XtraEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalesReportForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New UltraLabel()
        OptionsGroupBox = New UltraGroupBox()
        PrintGroupBox = New UltraGroupBox()
        ProgressBar = New ProgressBarControl()
        ListAllButton = New SimpleButton()
        OkButton = New SimpleButton()
        ExitButton = New SimpleButton()
        MonthLabel = New UltraLabel()
        MonthCombo = New UltraComboEditor()
        FromDateLabel = New UltraLabel()
        FromDateEditor = New UltraDateTimeEditor()
        ToDateLabel = New UltraLabel()
        TxtDenNgay = New UltraDateTimeEditor()
        PrintDateLabel = New UltraLabel()
        PrintDateEditor = New UltraDateTimeEditor()
        lbl_dstk_doanhthu = New UltraLabel()
        RevenueListCombo = New UltraComboEditor()
        CustomerLabel = New UltraLabel()
        CustomerCombo = New UltraCombo()
        Lbl_so_hopdong = New UltraLabel()
        Cbo_So_hopdong = New UltraCombo()
        VoucherCodeLabel = New UltraLabel()
        VoucherCodeCombo = New UltraCombo()
        ProductGroupLabel = New UltraLabel()
        Cbo_nhom_hh = New UltraCombo()
        RegionLabel = New UltraLabel()
        RegionCombo = New UltraCombo()
        OutletLabel = New UltraLabel()
        OutletCombo = New UltraCombo()
        DmcoLabel = New UltraLabel()
        DmcoCombo = New UltraCombo()
        SalesRepLabel = New UltraLabel()
        SalesRepCombo = New UltraCombo()
        GenericLabel = New UltraLabel()
        SortTextEdit = New TextEdit()
        PrintTemplateOptions = New UltraOptionSet()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 8, 560, 22)
        TitleLabel.Text = "BÁO CÁO BÁN HÀNG"
        TitleLabel.Font = New Font("Tahoma", 11!, FontStyle.Bold)
        OptionsGroupBox.Bounds = New Rectangle(12, 34, 560, 222)
        OptionsGroupBox.Text = "Điều kiện lọc"
        PrintGroupBox.Bounds = New Rectangle(12, 262, 560, 50)
        PrintGroupBox.Text = "Mẫu in"
        ProgressBar.Bounds = New Rectangle(12, 318, 560, 14)
        ListAllButton.Bounds = New Rectangle(292, 340, 86, 26)
        ListAllButton.Text = "Tất cả"
        OkButton.Bounds = New Rectangle(386, 340, 86, 26)
        OkButton.Text = "Nhận"
        ExitButton.Bounds = New Rectangle(480, 340, 86, 26)
        ExitButton.Text = "Thoát"
        MonthLabel.Bounds = New Rectangle(10, 24, 75, 20)
        MonthLabel.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(90, 22, 60, 21)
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
        RevenueListCombo.Bounds = New Rectangle(330, 50, 180, 21)
        CustomerLabel.Bounds = New Rectangle(10, 80, 75, 20)
        CustomerLabel.Text = "Khách hàng"
        CustomerCombo.Bounds = New Rectangle(90, 78, 180, 21)
        Lbl_so_hopdong.Bounds = New Rectangle(290, 80, 85, 20)
        Lbl_so_hopdong.Text = "Số hợp đồng"
        Cbo_So_hopdong.Bounds = New Rectangle(380, 78, 170, 21)
        VoucherCodeLabel.Bounds = New Rectangle(10, 108, 75, 20)
        VoucherCodeLabel.Text = "Mã chứng từ"
        VoucherCodeCombo.Bounds = New Rectangle(90, 106, 180, 21)
        ProductGroupLabel.Bounds = New Rectangle(290, 108, 85, 20)
        ProductGroupLabel.Text = "Nhóm hàng"
        Cbo_nhom_hh.Bounds = New Rectangle(380, 106, 170, 21)
        RegionLabel.Bounds = New Rectangle(10, 136, 75, 20)
        RegionLabel.Text = "Vùng"
        RegionCombo.Bounds = New Rectangle(90, 134, 180, 21)
        OutletLabel.Bounds = New Rectangle(290, 136, 85, 20)
        OutletLabel.Text = "Điểm bán"
        OutletCombo.Bounds = New Rectangle(380, 134, 170, 21)
        DmcoLabel.Bounds = New Rectangle(10, 164, 75, 20)
        DmcoLabel.Text = "Danh mục CO"
        DmcoCombo.Bounds = New Rectangle(90, 162, 180, 21)
        SalesRepLabel.Bounds = New Rectangle(290, 164, 85, 20)
        SalesRepLabel.Text = "NV bán hàng"
        SalesRepCombo.Bounds = New Rectangle(380, 162, 170, 21)
        GenericLabel.Bounds = New Rectangle(10, 192, 75, 20)
        GenericLabel.Text = "Sắp xếp"
        SortTextEdit.Bounds = New Rectangle(90, 190, 180, 21)
        PrintTemplateOptions.Bounds = New Rectangle(8, 18, 540, 26)
        PrintTemplateOptions.Items.Add(0, "Bảng kê chi tiết") : PrintTemplateOptions.Items.Add(1, "Theo khách hàng") : PrintTemplateOptions.Items.Add(2, "Theo mặt hàng")
        OptionsGroupBox.Controls.AddRange(New Control() {MonthLabel, MonthCombo, FromDateLabel, FromDateEditor, ToDateLabel, TxtDenNgay, PrintDateLabel, PrintDateEditor, lbl_dstk_doanhthu, RevenueListCombo, CustomerLabel, CustomerCombo, Lbl_so_hopdong, Cbo_So_hopdong, VoucherCodeLabel, VoucherCodeCombo, ProductGroupLabel, Cbo_nhom_hh, RegionLabel, RegionCombo, OutletLabel, OutletCombo, DmcoLabel, DmcoCombo, SalesRepLabel, SalesRepCombo, GenericLabel, SortTextEdit})
        PrintGroupBox.Controls.AddRange(New Control() {PrintTemplateOptions})
        ClientSize = New Size(584, 378)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Báo cáo bán hàng"
        Controls.AddRange(New Control() {TitleLabel, OptionsGroupBox, PrintGroupBox, ProgressBar, ListAllButton, OkButton, ExitButton})
        Name = "SalesReportForm"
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
    Friend WithEvents MonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ToDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FromDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtDenNgay As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents PrintDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents PrintDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OptionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PrintGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PrintTemplateOptions As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents CustomerLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Lbl_so_hopdong As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ListAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lbl_dstk_doanhthu As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RevenueListCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents VoucherCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProductGroupLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RegionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OutletLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DmcoLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SalesRepLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GenericLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SortTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RegionCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents SalesRepCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents VoucherCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Cbo_So_hopdong As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CustomerCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Cbo_nhom_hh As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents DmcoCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents OutletCombo As Infragistics.Win.UltraWinGrid.UltraCombo
End Class
