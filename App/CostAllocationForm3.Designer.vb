Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CostAllocationForm3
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
        MainTabs = New XtraTabControl() : SummaryTab = New XtraTabPage() : ProjectTab = New XtraTabPage() : FilterGroup = New GroupControl() : lbl_thang = New LabelControl() : MonthComboBox = New ComboBoxEdit()
        OptionsGroup = New GroupControl() : AllocationOptions = New RadioGroup() : ModeGroup = New GroupControl() : CostModeOptions = New RadioGroup() : lstChiPhi = New GridControl() : CostGridView = New GridView()
        Grid_bravalia_sau_pb = New GridControl() : AfterAllocationGridView = New GridView() : ProgressBar = New ProgressBarControl() : ListCostsButton = New SimpleButton() : ProcessRateButton = New SimpleButton()
        ProcessAllocationButton = New SimpleButton() : CopyAllocationButton = New SimpleButton() : SaveToAssetsButton = New SimpleButton() : HelpButton = New SimpleButton() : ExitButton = New SimpleButton()
        ProjectGrid = New GridControl() : ProjectGridView = New GridView()
        SuspendLayout()
        MainTabs.Bounds = New Rectangle(8, 8, 624, 470)
        MainTabs.TabPages.AddRange(New TabPage() {SummaryTab, ProjectTab})
        SummaryTab.Text = "Phân bổ"
        SummaryTab.Controls.AddRange(New Control() {FilterGroup, OptionsGroup, ModeGroup, lstChiPhi, Grid_bravalia_sau_pb, ProgressBar, ListCostsButton, ProcessRateButton, ProcessAllocationButton, CopyAllocationButton, SaveToAssetsButton, HelpButton, ExitButton})
        FilterGroup.Bounds = New Rectangle(6, 6, 120, 70)
        FilterGroup.Text = "Thời gian"
        FilterGroup.Controls.AddRange(New Control() {lbl_thang, MonthComboBox})
        lbl_thang.Location = New Point(10, 32)
        lbl_thang.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(55, 29, 55, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        OptionsGroup.Bounds = New Rectangle(132, 6, 230, 70)
        OptionsGroup.Text = "Tài khoản phân bổ"
        OptionsGroup.Controls.Add(AllocationOptions)
        AllocationOptions.Bounds = New Rectangle(8, 20, 214, 46)
        AllocationOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "TK 621"), New RadioGroupItem(1, "TK 622"), New RadioGroupItem(2, "TK 627")})
        ModeGroup.Bounds = New Rectangle(368, 6, 242, 70)
        ModeGroup.Text = "Tiêu thức"
        ModeGroup.Controls.Add(CostModeOptions)
        CostModeOptions.Bounds = New Rectangle(8, 20, 226, 46)
        CostModeOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tỷ lệ công trình"), New RadioGroupItem(1, "Chi phí NVL trực tiếp")})
        AllocationOptions.SelectedIndex = 0 : CostModeOptions.SelectedIndex = 0
        lstChiPhi.Bounds = New Rectangle(6, 82, 200, 300)
        lstChiPhi.MainView = CostGridView : CostGridView.OptionsBehavior.Editable = False
        Grid_bravalia_sau_pb.Bounds = New Rectangle(212, 82, 398, 300)
        Grid_bravalia_sau_pb.MainView = AfterAllocationGridView : AfterAllocationGridView.OptionsBehavior.Editable = False
        ProgressBar.Bounds = New Rectangle(6, 388, 604, 12)
        Dim x = 6
        For Each b In {ListCostsButton, ProcessRateButton, ProcessAllocationButton, CopyAllocationButton, SaveToAssetsButton, HelpButton, ExitButton}
            b.Bounds = New Rectangle(x, 408, 82, 26) : x += 86
        Next
        ListCostsButton.Text = "Chi phí" : ProcessRateButton.Text = "Tính tỷ lệ" : ProcessAllocationButton.Text = "Phân bổ" : CopyAllocationButton.Text = "Sao chép"
        SaveToAssetsButton.Text = "Lưu" : HelpButton.Text = "Hướng dẫn" : ExitButton.Text = "Thoát"
        ProjectTab.Text = "Công trình"
        ProjectTab.Controls.Add(ProjectGrid)
        ProjectGrid.Dock = DockStyle.Fill
        ProjectGrid.MainView = ProjectGridView
        ClientSize = New Size(640, 486)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Phân bổ chi phí theo công trình"
        Controls.Add(MainTabs)
        Name = "CostAllocationForm3"
        ResumeLayout(False)
    End Sub

    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents SummaryTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents CopyAllocationButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListCostsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbl_thang As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AllocationOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ProjectTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ProjectGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ProjectGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lstChiPhi As DevExpress.XtraGrid.GridControl
    Friend WithEvents CostGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProcessRateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Grid_bravalia_sau_pb As DevExpress.XtraGrid.GridControl
    Friend WithEvents AfterAllocationGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveToAssetsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessAllocationButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ModeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CostModeOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
End Class
