Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllocationDialog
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
        CaptionLabel1 = New LabelControl() : MainTabs = New XtraTabControl() : FirstTab = New XtraTabPage() : SecondTab = New XtraTabPage()
        ParamsGroup = New GroupControl() : DatabaseListLabel = New LabelControl() : MonthComboBox = New ComboBoxEdit() : CaptionLabel8 = New LabelControl() : PeriodEdit = New TextEdit()
        CaptionLabel3 = New LabelControl() : FromDateEdit = New TextEdit() : CaptionLabel4 = New LabelControl() : ToDateEdit = New TextEdit()
        ModeGroup = New GroupControl() : Allocation621Options = New RadioGroup() : ScopeGroup = New GroupControl() : Allocation622Options = New RadioGroup()
        ReportGroup = New GroupControl() : Allocation627Options = New RadioGroup() : MergeGroup = New GroupControl() : MergeByAccountCheck = New CheckEdit() : VerifyValueCheck = New CheckEdit()
        CaptionLabel2 = New LabelControl() : CaptionLabel5 = New LabelControl() : CaptionLabel6 = New LabelControl() : CaptionLabel7 = New LabelControl()
        CaptionLabel9 = New LabelControl() : CaptionLabel11 = New LabelControl() : CaptionLabel12 = New LabelControl() : CaptionLabel13 = New LabelControl() : CaptionLabel14 = New LabelControl()
        CaptionLabel10 = New LabelControl() : CaptionLabel15 = New LabelControl() : CaptionLabel16 = New LabelControl() : CaptionLabel17 = New LabelControl() : CaptionLabel18 = New LabelControl() : CaptionLabel19 = New LabelControl()
        CostCreditEdit = New TextEdit() : CostLaborEdit = New TextEdit() : CostProductionEdit = New TextEdit() : CostTotalEdit = New TextEdit()
        ScopeCreditEdit = New TextEdit() : ScopeLaborEdit = New TextEdit() : ScopeProductionEdit = New TextEdit() : ScopeTotalEdit = New TextEdit()
        VerifyCreditEdit = New TextEdit() : VerifyLaborEdit = New TextEdit() : VerifyProductionEdit = New TextEdit() : VerifyTotalEdit = New TextEdit()
        ProgressTaskLabel = New LabelControl() : ProgressBar = New ProgressBarControl() : OkButton = New SimpleButton() : CancelButton = New SimpleButton()
        SuspendLayout()
        CaptionLabel1.Location = New Point(12, 10)
        CaptionLabel1.Text = "PHÂN BỔ CHI PHÍ VÀ BÁO CÁO KIỂM TRA"
        CaptionLabel1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        MainTabs.Bounds = New Rectangle(12, 34, 460, 456)
        MainTabs.TabPages.AddRange(New TabPage() {FirstTab, SecondTab})
        FirstTab.Text = "Phân bổ"
        FirstTab.Controls.AddRange(New Control() {ParamsGroup, ModeGroup, ScopeGroup, ReportGroup, MergeGroup})
        ParamsGroup.Bounds = New Rectangle(6, 6, 440, 80)
        ParamsGroup.Text = "Thời gian"
        ParamsGroup.Controls.AddRange(New Control() {DatabaseListLabel, MonthComboBox, CaptionLabel8, PeriodEdit, CaptionLabel3, FromDateEdit, CaptionLabel4, ToDateEdit})
        DatabaseListLabel.Location = New Point(10, 28)
        DatabaseListLabel.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(85, 25, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        CaptionLabel8.Location = New Point(225, 28)
        CaptionLabel8.Text = "Kỳ"
        PeriodEdit.Bounds = New Rectangle(300, 25, 110, 20)
        CaptionLabel3.Location = New Point(10, 54)
        CaptionLabel3.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(85, 51, 110, 20)
        CaptionLabel4.Location = New Point(225, 54)
        CaptionLabel4.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(300, 51, 110, 20)
        ModeGroup.Bounds = New Rectangle(6, 90, 440, 94)
        ModeGroup.Text = "TK 621 - Chi phí NVL trực tiếp"
        ModeGroup.Controls.Add(Allocation621Options)
        ScopeGroup.Bounds = New Rectangle(6, 188, 440, 94)
        ScopeGroup.Text = "TK 622 - Chi phí nhân công trực tiếp"
        ScopeGroup.Controls.Add(Allocation622Options)
        ReportGroup.Bounds = New Rectangle(6, 286, 440, 94)
        ReportGroup.Text = "TK 627 - Chi phí sản xuất chung"
        ReportGroup.Controls.Add(Allocation627Options)
        For Each r In {Allocation621Options, Allocation622Options, Allocation627Options}
            r.Bounds = New Rectangle(10, 22, 420, 66)
        Next
        PbItems(Allocation621Options, Allocation622Options, Allocation627Options)
        MergeGroup.Bounds = New Rectangle(6, 384, 440, 46)
        MergeGroup.Text = "Tùy chọn"
        MergeGroup.Controls.AddRange(New Control() {MergeByAccountCheck, VerifyValueCheck})
        MergeByAccountCheck.Bounds = New Rectangle(10, 22, 200, 20)
        MergeByAccountCheck.Text = "Gộp theo tài khoản"
        VerifyValueCheck.Bounds = New Rectangle(220, 22, 210, 20)
        VerifyValueCheck.Text = "Kiểm tra chênh lệch"
        VerifyValueCheck.Checked = True
        SecondTab.Text = "Báo cáo"
        ' Three blocks (arising, allocated, difference), each a title over the columns 621, 622, 627 and total.
        Dim blocks = {New Control() {CaptionLabel10, CaptionLabel2, CaptionLabel5, CaptionLabel6, CaptionLabel7, CostCreditEdit, CostLaborEdit, CostProductionEdit, CostTotalEdit},
                      New Control() {CaptionLabel9, CaptionLabel11, CaptionLabel12, CaptionLabel13, CaptionLabel14, ScopeCreditEdit, ScopeLaborEdit, ScopeProductionEdit, ScopeTotalEdit},
                      New Control() {CaptionLabel15, CaptionLabel16, CaptionLabel17, CaptionLabel18, CaptionLabel19, VerifyCreditEdit, VerifyLaborEdit, VerifyProductionEdit, VerifyTotalEdit}}
        Dim titles = {"Chi phí phát sinh", "Đã phân bổ", "Chênh lệch"}, heads = {"TK 621", "TK 622", "TK 627", "Tổng cộng"}
        For b = 0 To 2
            blocks(b)(0).Location = New Point(10, 12 + 80 * b)
            blocks(b)(0).Text = titles(b)
            For c = 0 To 3
                blocks(b)(1 + c).Location = New Point(10 + 108 * c, 34 + 80 * b)
                blocks(b)(1 + c).Text = heads(c)
                blocks(b)(5 + c).Bounds = New Rectangle(10 + 108 * c, 52 + 80 * b, 100, 20)
            Next
            SecondTab.Controls.AddRange(blocks(b))
        Next
        ProgressTaskLabel.Location = New Point(12, 496)
        ProgressBar.Bounds = New Rectangle(12, 516, 460, 14)
        OkButton.Bounds = New Rectangle(302, 538, 80, 26)
        OkButton.Text = "Thực hiện"
        CancelButton.Bounds = New Rectangle(392, 538, 80, 26)
        CancelButton.Text = "Thoát"
        ClientSize = New Size(484, 574)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Phân bổ chi phí theo báo cáo"
        Controls.AddRange(New Control() {CaptionLabel1, MainTabs, ProgressTaskLabel, ProgressBar, OkButton, CancelButton})
        Name = "AllocationDialog"
        ResumeLayout(False)
    End Sub

    Friend WithEvents ParamsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CaptionLabel4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PeriodEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CaptionLabel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReportGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Allocation627Options As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ScopeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Allocation622Options As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ModeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Allocation621Options As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ProgressTaskLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MergeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MergeByAccountCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents VerifyValueCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents FirstTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SecondTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents CaptionLabel7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VerifyTotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VerifyProductionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VerifyCreditEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VerifyLaborEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CaptionLabel16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CostTotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CostProductionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CostCreditEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CostLaborEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CaptionLabel11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ScopeTotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ScopeProductionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ScopeCreditEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ScopeLaborEdit As DevExpress.XtraEditors.TextEdit
End Class
