Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaxReportForm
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
        TitleLabel = New LabelControl() : FilterGroup = New GroupControl() : TaxRateLabel = New LabelControl() : TaxRateLookUp = New GridLookUpEdit() : TaxRateGridView = New GridView()
        OptMauIn = New RadioGroup() : InputGroup = New GroupControl() : PeriodLabel = New LabelControl() : MonthCombo = New ComboBoxEdit() : DateRangeLabel = New LabelControl()
        FromDateEdit = New TextEdit() : ToDateEdit = New TextEdit() : DocumentDateLabel = New LabelControl() : InDateEdit = New TextEdit() : OptionsGroup = New GroupControl()
        TaxIncludedCheck = New CheckEdit() : DiscountIncludedCheck = New CheckEdit() : Opt_GopTheoSohd = New CheckEdit() : AddressIncludedCheck = New CheckEdit()
        DatabaseListLabel = New LabelControl() : Prg = New ProgressBarControl() : CmdIn = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10) : TitleLabel.Text = "THUẾ GTGT THEO THUẾ SUẤT" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        FilterGroup.Bounds = New Rectangle(12, 36, 470, 80) : FilterGroup.Text = "Hoá đơn"
        FilterGroup.Controls.AddRange(New Control() {TaxRateLabel, TaxRateLookUp, OptMauIn})
        TaxRateLabel.Location = New Point(10, 28) : TaxRateLabel.Text = "Thuế suất (%)"
        TaxRateLookUp.Bounds = New Rectangle(100, 25, 80, 20) : TaxRateLookUp.Properties.View = TaxRateGridView
        OptMauIn.Bounds = New Rectangle(200, 20, 260, 52)
        OptMauIn.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Bán ra"), New RadioGroupItem(1, "Mua vào")})
        InputGroup.Bounds = New Rectangle(12, 122, 470, 84) : InputGroup.Text = "Thời gian"
        InputGroup.Controls.AddRange(New Control() {PeriodLabel, MonthCombo, DateRangeLabel, FromDateEdit, ToDateEdit, DocumentDateLabel, InDateEdit})
        PeriodLabel.Location = New Point(10, 28) : PeriodLabel.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(70, 25, 60, 20)
        MonthCombo.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        DateRangeLabel.Location = New Point(145, 28) : DateRangeLabel.Text = "Từ / đến ngày"
        FromDateEdit.Bounds = New Rectangle(230, 25, 90, 20) : ToDateEdit.Bounds = New Rectangle(330, 25, 90, 20)
        DocumentDateLabel.Location = New Point(10, 56) : DocumentDateLabel.Text = "Ngày in"
        InDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        OptionsGroup.Bounds = New Rectangle(12, 212, 470, 72) : OptionsGroup.Text = "Tuỳ chọn"
        OptionsGroup.Controls.AddRange(New Control() {TaxIncludedCheck, DiscountIncludedCheck, Opt_GopTheoSohd, AddressIncludedCheck})
        TaxIncludedCheck.Bounds = New Rectangle(10, 24, 220, 20) : TaxIncludedCheck.Text = "Cột tổng thanh toán"
        DiscountIncludedCheck.Bounds = New Rectangle(240, 24, 220, 20) : DiscountIncludedCheck.Text = "Cột tiền chiết khấu"
        Opt_GopTheoSohd.Bounds = New Rectangle(10, 46, 220, 20) : Opt_GopTheoSohd.Text = "Gộp theo số hoá đơn"
        AddressIncludedCheck.Bounds = New Rectangle(240, 46, 220, 20) : AddressIncludedCheck.Text = "Cột địa chỉ"
        DatabaseListLabel.Location = New Point(12, 292) : DatabaseListLabel.Text = "Ra Excel"
        Prg.Bounds = New Rectangle(80, 292, 402, 14)
        CmdIn.Bounds = New Rectangle(312, 314, 80, 26) : CmdIn.Text = "In"
        ExitButton.Bounds = New Rectangle(402, 314, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(494, 352)
        Controls.AddRange(New Control() {TitleLabel, FilterGroup, InputGroup, OptionsGroup, DatabaseListLabel, Prg, CmdIn, ExitButton})
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Thuế theo thuế suất"
        Name = "TaxReportForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents CmdIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TaxRateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TaxRateLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TaxRateGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptMauIn As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents DateRangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DocumentDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents TaxIncludedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DiscountIncludedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Opt_GopTheoSohd As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AddressIncludedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
End Class
