Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CostSummaryForm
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
        HeaderLabel = New LabelControl() : DetailGroup = New GroupControl() : VoucherCodeLabel = New LabelControl() : VoucherCodeLookup = New GridLookUpEdit() : VoucherCodeView = New GridView()
        ProjectNameLabel = New LabelControl() : opt_In_all_Congtrinh = New CheckEdit() : MadmcoLabel = New LabelControl() : MadmcoLookup = New GridLookUpEdit() : MadmcoView = New GridView() : AllMadmcoOption = New CheckEdit()
        TknoLabel = New LabelControl() : TknoLookup = New GridLookUpEdit() : TknoView = New GridView() : AllTkOption = New CheckEdit() : lbl_maytcpno = New LabelControl() : MaytcpnoLookup = New GridLookUpEdit()
        MaytcpnoView = New GridView() : AllYtcpOption = New CheckEdit() : FromMonthLabel = New LabelControl() : FromMonthCombo = New ComboBoxEdit() : ToMonthLabel = New LabelControl() : ToMonthCombo = New ComboBoxEdit()
        DetailGrid = New GridControl() : DetailGridView = New GridView() : SummaryGroup = New GroupControl() : LabelControl17 = New LabelControl() : lbl_NVL = New LabelControl() : NcLabel = New LabelControl()
        Lbl_MTC = New LabelControl() : SxcLabel = New LabelControl() : TotalLabel = New LabelControl() : CumulativeNvlText = New TextEdit() : CumulativeNcText = New TextEdit() : CumulativeMtcText = New TextEdit()
        CumulativeSxcText = New TextEdit() : CumulativeTotalText = New TextEdit() : DodangNvlText = New TextEdit() : DodangNcText = New TextEdit() : DodangMtcText = New TextEdit() : DodangSxcText = New TextEdit()
        DodangTotalText = New TextEdit() : ProgressBar = New ProgressBarControl() : ProcessSummaryButton = New SimpleButton() : ViewButton = New SimpleButton() : PrintButton = New SimpleButton()
        InAllButton = New SimpleButton() : CmdThoat = New SimpleButton()
        SuspendLayout()
        HeaderLabel.Location = New Point(12, 8)
        HeaderLabel.Text = "TỔNG HỢP CHI PHÍ"
        HeaderLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        DetailGroup.Bounds = New Rectangle(12, 32, 616, 134)
        DetailGroup.Text = "Điều kiện"
        DetailGroup.Controls.AddRange(New Control() {VoucherCodeLabel, VoucherCodeLookup, ProjectNameLabel, opt_In_all_Congtrinh, MadmcoLabel, MadmcoLookup, AllMadmcoOption, TknoLabel, TknoLookup, AllTkOption,
            lbl_maytcpno, MaytcpnoLookup, AllYtcpOption, FromMonthLabel, FromMonthCombo, ToMonthLabel, ToMonthCombo})
        Dim y = 28
        For Each r In New Control()() {New Control() {VoucherCodeLabel, VoucherCodeLookup, opt_In_all_Congtrinh}, New Control() {MadmcoLabel, MadmcoLookup, AllMadmcoOption}, New Control() {TknoLabel, TknoLookup, AllTkOption}, New Control() {lbl_maytcpno, MaytcpnoLookup, AllYtcpOption}}
            r(0).Location = New Point(10, y) : r(1).Bounds = New Rectangle(100, y - 3, 120, 20) : r(2).Bounds = New Rectangle(230, y - 3, 130, 20) : y += 26
        Next
        VoucherCodeLabel.Text = "Công trình" : opt_In_all_Congtrinh.Text = "Tất cả công trình"
        MadmcoLabel.Text = "Đơn vị" : AllMadmcoOption.Text = "Tất cả đơn vị"
        TknoLabel.Text = "TK nợ" : AllTkOption.Text = "Tất cả tài khoản"
        lbl_maytcpno.Text = "Dở dang" : AllYtcpOption.Text = "Tất cả đối tượng"
        VoucherCodeLookup.Properties.View = VoucherCodeView : MadmcoLookup.Properties.View = MadmcoView : TknoLookup.Properties.View = TknoView : MaytcpnoLookup.Properties.View = MaytcpnoView
        ProjectNameLabel.Location = New Point(370, 28)
        FromMonthLabel.Location = New Point(370, 80)
        FromMonthLabel.Text = "Từ tháng"
        FromMonthCombo.Bounds = New Rectangle(440, 77, 60, 20)
        ToMonthLabel.Location = New Point(370, 106)
        ToMonthLabel.Text = "Đến tháng"
        ToMonthCombo.Bounds = New Rectangle(440, 103, 60, 20)
        DetailGrid.Bounds = New Rectangle(12, 172, 380, 240)
        DetailGrid.MainView = DetailGridView : DetailGridView.OptionsBehavior.Editable = False
        SummaryGroup.Bounds = New Rectangle(400, 172, 228, 170)
        SummaryGroup.Text = "Phát sinh và dở dang cuối kỳ"
        SummaryGroup.Controls.AddRange(New Control() {LabelControl17, lbl_NVL, NcLabel, Lbl_MTC, SxcLabel, TotalLabel, CumulativeNvlText, CumulativeNcText, CumulativeMtcText, CumulativeSxcText, CumulativeTotalText,
            DodangNvlText, DodangNcText, DodangMtcText, DodangSxcText, DodangTotalText})
        LabelControl17.Location = New Point(70, 24)
        LabelControl17.Text = "Phát sinh           Dở dang"
        Dim labels = {lbl_NVL, NcLabel, Lbl_MTC, SxcLabel, TotalLabel}, sums = {CumulativeNvlText, CumulativeNcText, CumulativeMtcText, CumulativeSxcText, CumulativeTotalText}
        Dim wip = {DodangNvlText, DodangNcText, DodangMtcText, DodangSxcText, DodangTotalText}, names = {"NVL", "Nhân công", "Máy TC", "SX chung", "Tổng"}
        For i = 0 To 4
            labels(i).Location = New Point(8, 47 + 24 * i) : labels(i).Text = names(i)
            sums(i).Bounds = New Rectangle(70, 44 + 24 * i, 74, 20) : wip(i).Bounds = New Rectangle(148, 44 + 24 * i, 74, 20)
        Next
        ProgressBar.Bounds = New Rectangle(400, 350, 228, 14)
        ProcessSummaryButton.Bounds = New Rectangle(12, 420, 110, 26)
        ProcessSummaryButton.Text = "Tổng hợp"
        ViewButton.Bounds = New Rectangle(132, 420, 80, 26)
        ViewButton.Text = "Xem"
        PrintButton.Bounds = New Rectangle(358, 420, 80, 26)
        PrintButton.Text = "In"
        InAllButton.Bounds = New Rectangle(448, 420, 90, 26)
        InAllButton.Text = "In tất cả"
        CmdThoat.Bounds = New Rectangle(548, 420, 80, 26)
        CmdThoat.Text = "Thoát"
        ClientSize = New Size(640, 456)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Tổng hợp chi phí"
        Controls.AddRange(New Control() {HeaderLabel, DetailGroup, DetailGrid, SummaryGroup, ProgressBar, ProcessSummaryButton, ViewButton, PrintButton, InAllButton, CmdThoat})
        Name = "CostSummaryForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents DetailGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DetailGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents VoucherCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ViewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents VoucherCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents VoucherCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents InAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AllMadmcoOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AllYtcpOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AllTkOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents opt_In_all_Congtrinh As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MadmcoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MadmcoLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MadmcoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lbl_maytcpno As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaytcpnoLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MaytcpnoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TknoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TknoLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TknoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ToMonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ToMonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromMonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromMonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProcessSummaryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SummaryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SxcLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Lbl_MTC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NcLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_NVL As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DodangTotalText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DodangSxcText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DodangMtcText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DodangNcText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DodangNvlText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CumulativeTotalText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CumulativeSxcText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CumulativeMtcText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CumulativeNcText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CumulativeNvlText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ProjectNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
End Class
