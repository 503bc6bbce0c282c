Public NotInheritable Class MainForm

    Private ky As String
    Private Ma_CN As Integer

    Public Sub New()
        MyBase.New()
        ' InitializeComponent creates the controls these handlers attach to. Every AddHandler
        ' below must come after it, or the control fields are still Nothing and the wiring throws.
        Me.InitializeComponent()
        ' Events are wired here instead of with Handles clauses. Adding a Handles clause to any of
        ' these methods would make it run twice per event.
        AddHandler MyBase.Activated, AddressOf MainForm_Activated
        AddHandler MyBase.FormClosing, AddressOf MainForm_FormClosing
        AddHandler MyBase.Load, AddressOf MainForm_Load
        AddHandler EB_Tab1.Enter, AddressOf EB_Tab1_Enter
        AddHandler EB_Tab1.KeyDown, AddressOf EB_Tab1_KeyDown
        AddHandler ExplorerBarTab2.KeyDown, AddressOf ExplorerBarTab2_KeyDown
        AddHandler ExplorerBarTab2.Enter, AddressOf ExplorerBarTab2_Enter
        AddHandler ExplorerBarTab3.KeyDown, AddressOf ExplorerBarTab3_KeyDown
        AddHandler ExplorerBarTab3.Enter, AddressOf ExplorerBarTab3_Enter
        AddHandler ExplorerBarTab4.KeyDown, AddressOf ExplorerBarTab4_KeyDown
        AddHandler ExplorerBarTab4.Enter, AddressOf ExplorerBarTab4_Enter
        AddHandler ExplorerBarMe.KeyDown, AddressOf ExplorerBarMe_KeyDown
        AddHandler ExplorerBarMe.Click, AddressOf ExplorerBarMe_Click
        AddHandler DynamicReportButton.Click, AddressOf DynamicReportButton_Click
        AddHandler OpenTeamViewerButton.Click, AddressOf OpenTeamViewerButton_Click
        AddHandler CmdChuyenThang.Click, AddressOf CmdChuyenThang_Click
        AddHandler OpenBravaliaButton.Click, AddressOf OpenBravaliaButton_Click
        AddHandler CostButton.Click, AddressOf CostButton_Click
        AddHandler CostButton.KeyDown, AddressOf CostButton_KeyDown
        AddHandler DataTransferButton.Click, AddressOf DataTransferButton_Click
        AddHandler ContactButton.Click, AddressOf ContactButton_Click
    End Sub
End Class
