<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container()
        Me.ToolbarManagerMain = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.DockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.DockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.DockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.MainPopupMenu = New DevExpress.XtraBars.PopupMenu()
        Me.SmartBarButton1 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.SmartBarButton2 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.SmartBarButton3 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.BarSmart04 = New DevExpress.XtraBars.BarLargeButtonItem()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.Label1 = New Infragistics.Win.Misc.UltraLabel()
        Me.Label3 = New Infragistics.Win.Misc.UltraLabel()
        Me.ServerNameLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.DataNameLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.PeriodLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.UserNameLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.CompanyNameLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.SmartProDropDown = New DevExpress.XtraEditors.DropDownButton()
        Me.DynamicReportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CmdChuyenThang = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenBravaliaButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CostButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DataTransferButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ContactButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenTeamViewerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabSharedControlsPage = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.EB_Tab1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.ExplorerBarTab2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.ExplorerBarTab3 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.ExplorerBarTab4 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.ExplorerBarMe = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        CType(Me.ToolbarManagerMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.TabControl.SuspendLayout()
        Me.TabPageControl1.SuspendLayout()
        Me.TabPageControl2.SuspendLayout()
        Me.TabPageControl3.SuspendLayout()
        Me.TabPageControl4.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolbarManagerMain
        '
        Me.ToolbarManagerMain.DockControls.Add(Me.barDockControlTop)
        Me.ToolbarManagerMain.DockControls.Add(Me.DockControlBottom)
        Me.ToolbarManagerMain.DockControls.Add(Me.DockControlLeft)
        Me.ToolbarManagerMain.DockControls.Add(Me.DockControlRight)
        Me.ToolbarManagerMain.Form = Me
        Me.ToolbarManagerMain.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SmartBarButton1, Me.SmartBarButton2, Me.SmartBarButton3, Me.BarSmart04})
        '
        'MainPopupMenu
        '
        Me.MainPopupMenu.Manager = Me.ToolbarManagerMain
        Me.MainPopupMenu.AddItem(Me.SmartBarButton1)
        Me.MainPopupMenu.AddItem(Me.SmartBarButton2)
        Me.MainPopupMenu.AddItem(Me.SmartBarButton3)
        Me.MainPopupMenu.AddItem(Me.BarSmart04)
        Me.SmartBarButton1.Caption = "Giao diện bảng Bravalia"
        Me.SmartBarButton2.Caption = "Thực đơn chính"
        Me.SmartBarButton3.Caption = "Thực đơn điều hướng"
        Me.BarSmart04.Caption = "Thực đơn báo cáo"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.Label1)
        Me.GroupControl1.Controls.Add(Me.Label3)
        Me.GroupControl1.Controls.Add(Me.ServerNameLabel)
        Me.GroupControl1.Controls.Add(Me.DataNameLabel)
        Me.GroupControl1.Controls.Add(Me.PeriodLabel)
        Me.GroupControl1.Controls.Add(Me.UserNameLabel)
        Me.GroupControl1.Controls.Add(Me.CompanyNameLabel)
        Me.GroupControl1.Controls.Add(Me.SmartProDropDown)
        Me.GroupControl1.Controls.Add(Me.DynamicReportButton)
        Me.GroupControl1.Controls.Add(Me.CmdChuyenThang)
        Me.GroupControl1.Controls.Add(Me.OpenBravaliaButton)
        Me.GroupControl1.Controls.Add(Me.CostButton)
        Me.GroupControl1.Controls.Add(Me.DataTransferButton)
        Me.GroupControl1.Controls.Add(Me.ContactButton)
        Me.GroupControl1.Controls.Add(Me.OpenTeamViewerButton)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(860, 124)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Phiên làm việc"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(500, 24)
        Me.Label1.Text = "Phần mềm kế toán doanh nghiệp"
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.Text = "Phiên làm việc:"
        '
        'ServerNameLabel
        '
        Me.ServerNameLabel.Location = New System.Drawing.Point(110, 50)
        Me.ServerNameLabel.Name = "ServerNameLabel"
        Me.ServerNameLabel.Size = New System.Drawing.Size(150, 20)
        '
        'DataNameLabel
        '
        Me.DataNameLabel.Location = New System.Drawing.Point(265, 50)
        Me.DataNameLabel.Name = "DataNameLabel"
        Me.DataNameLabel.Size = New System.Drawing.Size(160, 20)
        '
        'PeriodLabel
        '
        Me.PeriodLabel.Location = New System.Drawing.Point(430, 50)
        Me.PeriodLabel.Name = "PeriodLabel"
        Me.PeriodLabel.Size = New System.Drawing.Size(70, 20)
        '
        'UserNameLabel
        '
        Me.UserNameLabel.Location = New System.Drawing.Point(505, 50)
        Me.UserNameLabel.Name = "UserNameLabel"
        Me.UserNameLabel.Size = New System.Drawing.Size(130, 20)
        '
        'CompanyNameLabel
        '
        Me.CompanyNameLabel.Location = New System.Drawing.Point(640, 50)
        Me.CompanyNameLabel.Name = "CompanyNameLabel"
        Me.CompanyNameLabel.Size = New System.Drawing.Size(220, 20)
        '
        'SmartProDropDown
        '
        Me.SmartProDropDown.Location = New System.Drawing.Point(10, 82)
        Me.SmartProDropDown.Name = "SmartProDropDown"
        Me.SmartProDropDown.Size = New System.Drawing.Size(110, 28)
        Me.SmartProDropDown.TabIndex = 0
        Me.SmartProDropDown.Text = "Kiểu giao diện"
        Me.SmartProDropDown.DropDownControl = Me.MainPopupMenu
        '
        'DynamicReportButton
        '
        Me.DynamicReportButton.Location = New System.Drawing.Point(125, 82)
        Me.DynamicReportButton.Name = "DynamicReportButton"
        Me.DynamicReportButton.Size = New System.Drawing.Size(100, 28)
        Me.DynamicReportButton.TabIndex = 1
        Me.DynamicReportButton.Text = "Báo cáo động"
        '
        'CmdChuyenThang
        '
        Me.CmdChuyenThang.Location = New System.Drawing.Point(230, 82)
        Me.CmdChuyenThang.Name = "CmdChuyenThang"
        Me.CmdChuyenThang.Size = New System.Drawing.Size(100, 28)
        Me.CmdChuyenThang.TabIndex = 2
        Me.CmdChuyenThang.Text = "Chuyển tháng"
        '
        'OpenBravaliaButton
        '
        Me.OpenBravaliaButton.Location = New System.Drawing.Point(335, 82)
        Me.OpenBravaliaButton.Name = "OpenBravaliaButton"
        Me.OpenBravaliaButton.Size = New System.Drawing.Size(100, 28)
        Me.OpenBravaliaButton.TabIndex = 3
        Me.OpenBravaliaButton.Text = "Bảng Bravalia"
        '
        'CostButton
        '
        Me.CostButton.Location = New System.Drawing.Point(440, 82)
        Me.CostButton.Name = "CostButton"
        Me.CostButton.Size = New System.Drawing.Size(80, 28)
        Me.CostButton.TabIndex = 4
        Me.CostButton.Text = "Chi phí"
        '
        'DataTransferButton
        '
        Me.DataTransferButton.Location = New System.Drawing.Point(525, 82)
        Me.DataTransferButton.Name = "DataTransferButton"
        Me.DataTransferButton.Size = New System.Drawing.Size(110, 28)
        Me.DataTransferButton.TabIndex = 5
        Me.DataTransferButton.Text = "Chuyển dữ liệu"
        '
        'ContactButton
        '
        Me.ContactButton.Location = New System.Drawing.Point(640, 82)
        Me.ContactButton.Name = "ContactButton"
        Me.ContactButton.Size = New System.Drawing.Size(80, 28)
        Me.ContactButton.TabIndex = 6
        Me.ContactButton.Text = "Liên hệ"
        '
        'OpenTeamViewerButton
        '
        Me.OpenTeamViewerButton.Location = New System.Drawing.Point(725, 82)
        Me.OpenTeamViewerButton.Name = "OpenTeamViewerButton"
        Me.OpenTeamViewerButton.Size = New System.Drawing.Size(120, 28)
        Me.OpenTeamViewerButton.TabIndex = 7
        Me.OpenTeamViewerButton.Text = "Hỗ trợ từ xa"
        '
        'TabPageControl1
        '
        Me.TabPageControl1.Controls.Add(Me.EB_Tab1)
        Me.TabPageControl1.Name = "TabPageControl1"
        Me.TabPageControl1.Text = "Danh mục"
        '
        'EB_Tab1
        '
        Me.EB_Tab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EB_Tab1.Name = "EB_Tab1"
        Me.EB_Tab1.TabIndex = 0
        '
        'TabPageControl2
        '
        Me.TabPageControl2.Controls.Add(Me.ExplorerBarTab2)
        Me.TabPageControl2.Name = "TabPageControl2"
        Me.TabPageControl2.Text = "Nghiệp vụ"
        '
        'ExplorerBarTab2
        '
        Me.ExplorerBarTab2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExplorerBarTab2.Name = "ExplorerBarTab2"
        Me.ExplorerBarTab2.TabIndex = 0
        '
        'TabPageControl3
        '
        Me.TabPageControl3.Controls.Add(Me.ExplorerBarTab3)
        Me.TabPageControl3.Name = "TabPageControl3"
        Me.TabPageControl3.Text = "Sổ sách"
        '
        'ExplorerBarTab3
        '
        Me.ExplorerBarTab3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExplorerBarTab3.Name = "ExplorerBarTab3"
        Me.ExplorerBarTab3.TabIndex = 0
        '
        'TabPageControl4
        '
        Me.TabPageControl4.Controls.Add(Me.ExplorerBarTab4)
        Me.TabPageControl4.Name = "TabPageControl4"
        Me.TabPageControl4.Text = "Báo cáo"
        '
        'ExplorerBarTab4
        '
        Me.ExplorerBarTab4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExplorerBarTab4.Name = "ExplorerBarTab4"
        Me.ExplorerBarTab4.TabIndex = 0
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.TabSharedControlsPage)
        Me.TabControl.Controls.Add(Me.TabPageControl1)
        Me.TabControl.Controls.Add(Me.TabPageControl2)
        Me.TabControl.Controls.Add(Me.TabPageControl3)
        Me.TabControl.Controls.Add(Me.TabPageControl4)
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Name = "TabControl"
        Me.TabControl.TabIndex = 1
        '
        'ExplorerBarMe
        '
        Me.ExplorerBarMe.Dock = System.Windows.Forms.DockStyle.Right
        Me.ExplorerBarMe.Name = "ExplorerBarMe"
        Me.ExplorerBarMe.Size = New System.Drawing.Size(240, 470)
        Me.ExplorerBarMe.TabIndex = 2
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        '
        'MainForm
        '
        Me.ClientSize = New System.Drawing.Size(860, 600)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.ExplorerBarMe)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.DockControlLeft)
        Me.Controls.Add(Me.DockControlRight)
        Me.Controls.Add(Me.DockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Giao diện thanh duyệt"
        CType(Me.ToolbarManagerMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageControl1.ResumeLayout(False)
        Me.TabPageControl2.ResumeLayout(False)
        Me.TabPageControl3.ResumeLayout(False)
        Me.TabPageControl4.ResumeLayout(False)
        Me.TabControl.ResumeLayout(False)
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabSharedControlsPage As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents EB_Tab1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Public WithEvents ExplorerBarTab2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Public WithEvents ExplorerBarTab3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Public WithEvents ExplorerBarTab4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents ExplorerBarMe As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents Label1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SmartProDropDown As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents DynamicReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenTeamViewerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdChuyenThang As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenBravaliaButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CostButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DataTransferButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContactButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ServerNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DataNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PeriodLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UserNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CompanyNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MainPopupMenu As DevExpress.XtraBars.PopupMenu
    Friend WithEvents SmartBarButton1 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents SmartBarButton2 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents SmartBarButton3 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarSmart04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ToolbarManagerMain As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockControlRight As DevExpress.XtraBars.BarDockControl
End Class
