Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class VatReportForm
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
        ReportGroupBox = New GroupControl() : PeriodTitleLabel = New LabelControl() : MonthComboBox = New ComboBoxEdit() : PeriodLabel = New LabelControl() : FromDateEdit = New TextEdit()
        ToDateEdit = New TextEdit() : PrintDateLabel = New LabelControl() : PrintDateEdit = New TextEdit() : PeriodGroup = New GroupControl() : PeriodRadioGroup = New RadioGroup()
        ExtensionGroup = New GroupControl() : OutInvoiceCheck = New CheckEdit() : InInvoiceCheck = New CheckEdit() : DiscountOutCheck = New CheckEdit() : DiscountInCheck = New CheckEdit()
        OutTaxAccountLabel = New LabelControl() : OutTaxAccountLookUp = New GridLookUpEdit() : OutTaxAccountView = New GridView() : InTaxCheck = New CheckEdit() : InTaxAccountLabel = New LabelControl()
        InTaxAccountLookUp = New GridLookUpEdit() : InTaxAccountView = New GridView() : MadtpnLabel = New LabelControl() : Txtghichu_R = New GridLookUpEdit() : NoteOutView = New GridView()
        lbl_GhiChuVao = New LabelControl() : NoteInLookUp = New GridLookUpEdit() : NoteInView = New GridView() : GtgtLabel = New LabelControl() : txt_PP_GTGT = New TextEdit()
        OptUseExcel2003 = New CheckEdit() : ExtensionReasonGroup = New GroupControl() : ExtensionCheck = New CheckEdit() : ExtensionReasonCombo = New ComboBoxEdit()
        ExportLabel = New LabelControl() : lbl_List_Database = New LabelControl() : ProgressBar = New ProgressBarControl()
        TestButton = New SimpleButton() : UpdateHtkkButton = New SimpleButton() : ExportExcelButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        ReportGroupBox.Bounds = New Rectangle(12, 10, 330, 84) : ReportGroupBox.Text = "Kỳ kê khai"
        ReportGroupBox.Controls.AddRange(New Control() {PeriodTitleLabel, MonthComboBox, PeriodLabel, FromDateEdit, ToDateEdit, PrintDateLabel, PrintDateEdit})
        PeriodTitleLabel.Location = New Point(10, 28) : PeriodTitleLabel.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(70, 25, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        PeriodLabel.Location = New Point(140, 28) : PeriodLabel.Text = "Từ / đến"
        FromDateEdit.Bounds = New Rectangle(190, 25, 64, 20) : ToDateEdit.Bounds = New Rectangle(258, 25, 64, 20)
        PrintDateLabel.Location = New Point(10, 56) : PrintDateLabel.Text = "Ngày in"
        PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        PeriodGroup.Bounds = New Rectangle(350, 10, 150, 84) : PeriodGroup.Text = "Kê khai theo"
        PeriodGroup.Controls.Add(PeriodRadioGroup)
        PeriodRadioGroup.Bounds = New Rectangle(8, 22, 134, 54)
        PeriodRadioGroup.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tháng"), New RadioGroupItem(1, "Quý")})
        ExtensionGroup.Bounds = New Rectangle(12, 100, 488, 160) : ExtensionGroup.Text = "Bảng kê"
        ExtensionGroup.Controls.AddRange(New Control() {OutInvoiceCheck, DiscountOutCheck, OutTaxAccountLabel, OutTaxAccountLookUp, MadtpnLabel, Txtghichu_R, InInvoiceCheck, DiscountInCheck, InTaxCheck, InTaxAccountLabel, InTaxAccountLookUp, lbl_GhiChuVao, NoteInLookUp, GtgtLabel, txt_PP_GTGT, OptUseExcel2003})
        VcRow(ExtensionGroup, 10, 24, OutInvoiceCheck, 110, "Bán ra", DiscountOutCheck, 100, "Trừ chiết khấu", OutTaxAccountLabel, 50, "TK thuế", OutTaxAccountLookUp, 70, Nothing, MadtpnLabel, 40, "Ghi chú", Txtghichu_R, 80, Nothing)
        VcRow(ExtensionGroup, 10, 56, InInvoiceCheck, 110, "Mua vào", DiscountInCheck, 100, "Trừ chiết khấu", InTaxAccountLabel, 50, "TK thuế", InTaxAccountLookUp, 70, Nothing, lbl_GhiChuVao, 40, "Ghi chú", NoteInLookUp, 80, Nothing)
        VcRow(ExtensionGroup, 10, 88, InTaxCheck, 214, "Chọn TK thuế mua vào", GtgtLabel, 50, "PP tính", txt_PP_GTGT, 70, Nothing)
        VcRow(ExtensionGroup, 10, 120, OptUseExcel2003, 214, "Excel 2003 (.xls)")
        OutTaxAccountLookUp.Properties.View = OutTaxAccountView : InTaxAccountLookUp.Properties.View = InTaxAccountView
        Txtghichu_R.Properties.View = NoteOutView : NoteInLookUp.Properties.View = NoteInView
        ExtensionReasonGroup.Bounds = New Rectangle(12, 266, 488, 54) : ExtensionReasonGroup.Text = "Gia hạn nộp thuế"
        ExtensionReasonGroup.Controls.AddRange(New Control() {ExtensionCheck, ExtensionReasonCombo})
        ExtensionCheck.Bounds = New Rectangle(10, 24, 100, 20) : ExtensionCheck.Text = "Gia hạn"
        ExtensionReasonCombo.Bounds = New Rectangle(120, 24, 350, 20) : ExtensionReasonCombo.Enabled = False
        ExtensionReasonCombo.Properties.Items.AddRange(New Object() {"Thiên tai, hoả hoạn", "Di chuyển địa điểm kinh doanh", "Khác"})
        ExportLabel.Location = New Point(12, 330) : ExportLabel.Text = "Ra Excel"
        lbl_List_Database.Location = New Point(80, 330)
        ProgressBar.Bounds = New Rectangle(12, 348, 488, 14)
        TestButton.Bounds = New Rectangle(12, 370, 100, 26) : TestButton.Text = "Kiểm tra"
        UpdateHtkkButton.Bounds = New Rectangle(150, 370, 120, 26) : UpdateHtkkButton.Text = "Tờ khai (HTKK)"
        ExportExcelButton.Bounds = New Rectangle(280, 370, 120, 26) : ExportExcelButton.Text = "Bảng kê ra Excel"
        ExitButton.Bounds = New Rectangle(410, 370, 90, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(512, 408)
        Controls.AddRange(New Control() {ReportGroupBox, PeriodGroup, ExtensionGroup, ExtensionReasonGroup, ExportLabel, lbl_List_Database, ProgressBar, TestButton, UpdateHtkkButton, ExportExcelButton, ExitButton})
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Bảng kê hoá đơn thuế GTGT"
        Name = "VatReportForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents ReportGroupBox As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrintDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExportLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PeriodTitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportExcelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents lbl_GhiChuVao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NoteInLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents NoteInView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MadtpnLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txtghichu_R As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents NoteOutView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ExtensionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents InInvoiceCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UpdateHtkkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OutInvoiceCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExtensionReasonGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExtensionReasonCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ExtensionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DiscountOutCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DiscountInCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PeriodGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PeriodRadioGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TestButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptUseExcel2003 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GtgtLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_PP_GTGT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OutTaxAccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OutTaxAccountLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents OutTaxAccountView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents InTaxAccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InTaxAccountLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents InTaxAccountView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents InTaxCheck As DevExpress.XtraEditors.CheckEdit
End Class
