Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExpenseAllocationForm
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
        MainTabs = New XtraTabControl() : FirstTab = New XtraTabPage() : SecondTab = New XtraTabPage() : ThirdTab = New XtraTabPage()
        MonthGroup = New GroupControl() : MonthLabel = New LabelControl() : MonthComboBox = New ComboBoxEdit() : WholeYearCheck = New CheckEdit()
        GroupControl2 = New GroupControl() : AllocationOptions = New RadioGroup() : AllocationMarkGroup = New GroupControl() : AllocationMarkOptions = New RadioGroup()
        MergeGroup = New GroupControl() : opt_Cach_Gop_Chi_Phi = New RadioGroup() : ProcessingGroup = New GroupControl() : ProjectMarkCheck = New CheckEdit() : DeliveredProjectCheck = New CheckEdit()
        ProgressBar = New ProgressBarControl() : ListCostsButton = New SimpleButton() : SelectAllCostsButton = New SimpleButton() : CloseButton = New SimpleButton()
        ExpenseGrid = New GridControl() : lstChiPhi_View = New GridView() : ProjectGrid = New GridControl() : ProjectGridView = New GridView()
        SuspendLayout()
        MainTabs.Bounds = New Rectangle(8, 8, 520, 420)
        MainTabs.TabPages.AddRange(New TabPage() {FirstTab, SecondTab, ThirdTab})
        FirstTab.Text = "Phân bổ"
        FirstTab.Controls.AddRange(New Control() {MonthGroup, GroupControl2, AllocationMarkGroup, MergeGroup, ProcessingGroup, ProgressBar, ListCostsButton, SelectAllCostsButton, CloseButton})
        MonthGroup.Bounds = New Rectangle(6, 6, 500, 50)
        MonthGroup.Text = "Thời gian"
        MonthGroup.Controls.AddRange(New Control() {MonthLabel, MonthComboBox, WholeYearCheck})
        MonthLabel.Location = New Point(10, 26)
        MonthLabel.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(60, 23, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        WholeYearCheck.Bounds = New Rectangle(150, 24, 300, 20)
        WholeYearCheck.Text = "Chia cho 12 tháng (cả năm)"
        GroupControl2.Bounds = New Rectangle(6, 60, 500, 70)
        GroupControl2.Text = "Số phân bổ trong tháng"
        GroupControl2.Controls.Add(AllocationOptions)
        AllocationOptions.Bounds = New Rectangle(10, 22, 480, 44)
        AllocationOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Chia đều cho các tháng còn lại"), New RadioGroupItem(1, "Phân bổ hết trong tháng")})
        AllocationMarkGroup.Bounds = New Rectangle(6, 134, 500, 70)
        AllocationMarkGroup.Text = "Tiêu thức phân bổ cho công trình"
        AllocationMarkGroup.Controls.Add(AllocationMarkOptions)
        AllocationMarkOptions.Bounds = New Rectangle(10, 22, 480, 44)
        AllocationMarkOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Theo chi phí NVL trực tiếp (621)"), New RadioGroupItem(1, "Chia đều cho các công trình")})
        MergeGroup.Bounds = New Rectangle(6, 208, 500, 70)
        MergeGroup.Text = "Tài khoản nhận chi phí"
        MergeGroup.Controls.Add(opt_Cach_Gop_Chi_Phi)
        opt_Cach_Gop_Chi_Phi.Bounds = New Rectangle(10, 22, 480, 44)
        opt_Cach_Gop_Chi_Phi.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Nợ TK 627"), New RadioGroupItem(1, "Nợ TK 642")})
        For Each r In {AllocationOptions, AllocationMarkOptions, opt_Cach_Gop_Chi_Phi}
            r.SelectedIndex = 0
        Next
        ProcessingGroup.Bounds = New Rectangle(6, 282, 500, 50)
        ProcessingGroup.Text = "Công trình"
        ProcessingGroup.Controls.AddRange(New Control() {ProjectMarkCheck, DeliveredProjectCheck})
        ProjectMarkCheck.Bounds = New Rectangle(10, 24, 230, 20)
        ProjectMarkCheck.Text = "Chỉ các công trình đã chọn"
        DeliveredProjectCheck.Bounds = New Rectangle(250, 24, 240, 20)
        DeliveredProjectCheck.Text = "Bỏ công trình đã bàn giao"
        ProgressBar.Bounds = New Rectangle(6, 338, 500, 14)
        ListCostsButton.Bounds = New Rectangle(246, 358, 80, 26)
        ListCostsButton.Text = "Liệt kê"
        SelectAllCostsButton.Bounds = New Rectangle(336, 358, 80, 26)
        SelectAllCostsButton.Text = "Phân bổ"
        CloseButton.Bounds = New Rectangle(426, 358, 80, 26)
        CloseButton.Text = "Thoát"
        SecondTab.Text = "Chi phí trả trước"
        SecondTab.Controls.Add(ExpenseGrid)
        ExpenseGrid.Dock = DockStyle.Fill
        ExpenseGrid.MainView = lstChiPhi_View
        ThirdTab.Text = "Công trình"
        ThirdTab.Controls.Add(ProjectGrid)
        ProjectGrid.Dock = DockStyle.Fill
        ProjectGrid.MainView = ProjectGridView
        ClientSize = New Size(536, 436)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Phân bổ chi phí trả trước"
        Controls.Add(MainTabs)
        Name = "ExpenseAllocationForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents FirstTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SelectAllCostsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListCostsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents MergeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents opt_Cach_Gop_Chi_Phi As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents AllocationMarkGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AllocationMarkOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents MonthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AllocationOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents SecondTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ExpenseGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents lstChiPhi_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ThirdTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ProjectGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ProjectGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents WholeYearCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProcessingGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProjectMarkCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DeliveredProjectCheck As DevExpress.XtraEditors.CheckEdit
End Class
