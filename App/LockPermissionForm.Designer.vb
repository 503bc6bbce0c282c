<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LockPermissionForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LockGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LockActionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LockButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LockYearCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth12Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth11Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth10Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth09Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth08Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth07Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth06Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth05Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth04Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth03Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth01Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectAllUsersCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth02Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PendingYearCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth12Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth11Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth10Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth09Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth08Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth07Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth06Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth05Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth04Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth03Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth02Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth01Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents LockTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PendingTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ListHeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LockListSecond As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LockListFirst As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LockNoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PendingNoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PendingListSecond As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents PendingListFirst As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents SelectAllPendingCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CancelPendingButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelLockButton As DevExpress.XtraEditors.SimpleButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LockGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LockActionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LockButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExitButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LockYearCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.LockMonth12Check = New DevExpress.XtraEditors.CheckEdit()
        Me.LockMonth11Check = New DevExpress.XtraEditors.CheckEdit()
        Me.LockMonth10Check = New DevExpress.XtraEditors.CheckEdit()
        Me.LockMonth09Check = New DevExpress.XtraEditors.CheckEdit()
        Me.LockMonth08Check = New DevExpress.XtraEditors.CheckEdit()
        Me.LockMonth07Check = New DevExpress.XtraEditors.CheckEdit()
        Me.LockMonth06Check = New DevExpress.XtraEditors.CheckEdit()
        Me.LockMonth05Check = New DevExpress.XtraEditors.CheckEdit()
        Me.LockMonth04Check = New DevExpress.XtraEditors.CheckEdit()
        Me.LockMonth03Check = New DevExpress.XtraEditors.CheckEdit()
        Me.LockMonth01Check = New DevExpress.XtraEditors.CheckEdit()
        Me.PendingButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SelectAllUsersCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.LockMonth02Check = New DevExpress.XtraEditors.CheckEdit()
        Me.PendingGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PendingYearCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PendingMonth12Check = New DevExpress.XtraEditors.CheckEdit()
        Me.PendingMonth11Check = New DevExpress.XtraEditors.CheckEdit()
        Me.PendingMonth10Check = New DevExpress.XtraEditors.CheckEdit()
        Me.PendingMonth09Check = New DevExpress.XtraEditors.CheckEdit()
        Me.PendingMonth08Check = New DevExpress.XtraEditors.CheckEdit()
        Me.PendingMonth07Check = New DevExpress.XtraEditors.CheckEdit()
        Me.PendingMonth06Check = New DevExpress.XtraEditors.CheckEdit()
        Me.PendingMonth05Check = New DevExpress.XtraEditors.CheckEdit()
        Me.PendingMonth04Check = New DevExpress.XtraEditors.CheckEdit()
        Me.PendingMonth03Check = New DevExpress.XtraEditors.CheckEdit()
        Me.PendingMonth02Check = New DevExpress.XtraEditors.CheckEdit()
        Me.PendingMonth01Check = New DevExpress.XtraEditors.CheckEdit()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.LockTab = New DevExpress.XtraTab.XtraTabPage()
        Me.PendingTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ListHeaderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LockListSecond = New DevExpress.XtraEditors.ListBoxControl()
        Me.LockListFirst = New DevExpress.XtraEditors.ListBoxControl()
        Me.LockNoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PendingNoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PendingListSecond = New DevExpress.XtraEditors.ListBoxControl()
        Me.PendingListFirst = New DevExpress.XtraEditors.ListBoxControl()
        Me.SelectAllPendingCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CancelPendingButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelLockButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.Location = New Point(12, 12)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Text = "Chọn năm dư liệu muốn mở/khóa để nhập thêm"
        '
        'MainTabs
        '
        Me.MainTabs.Controls.Add(Me.LockTab)
        Me.MainTabs.Controls.Add(Me.PendingTab)
        Me.MainTabs.Location = New Point(12, 36)
        Me.MainTabs.Name = "MainTabs"
        Me.MainTabs.Size = New Size(536, 386)
        Me.MainTabs.TabIndex = 1
        '
        'LockTab
        '
        Me.LockTab.Controls.Add(Me.LockGroup)
        Me.LockTab.Controls.Add(Me.LockNoteLabel)
        Me.LockTab.Controls.Add(Me.SelectAllUsersCheck)
        Me.LockTab.Controls.Add(Me.LockActionGroup)
        Me.LockTab.Controls.Add(Me.LockButton)
        Me.LockTab.Controls.Add(Me.CancelLockButton)
        Me.LockTab.Name = "LockTab"
        Me.LockTab.TabIndex = 0
        Me.LockTab.Text = "Khóa dữ liệu"
        '
        'LockGroup
        '
        Me.LockGroup.Controls.Add(Me.LockYearCheck)
        Me.LockGroup.Controls.Add(Me.LockMonth01Check)
        Me.LockGroup.Controls.Add(Me.LockMonth02Check)
        Me.LockGroup.Controls.Add(Me.LockMonth03Check)
        Me.LockGroup.Controls.Add(Me.LockMonth04Check)
        Me.LockGroup.Controls.Add(Me.LockMonth05Check)
        Me.LockGroup.Controls.Add(Me.LockMonth06Check)
        Me.LockGroup.Controls.Add(Me.LockMonth07Check)
        Me.LockGroup.Controls.Add(Me.LockMonth08Check)
        Me.LockGroup.Controls.Add(Me.LockMonth09Check)
        Me.LockGroup.Controls.Add(Me.LockMonth10Check)
        Me.LockGroup.Controls.Add(Me.LockMonth11Check)
        Me.LockGroup.Controls.Add(Me.LockMonth12Check)
        Me.LockGroup.Location = New Point(8, 8)
        Me.LockGroup.Name = "LockGroup"
        Me.LockGroup.Size = New Size(240, 220)
        Me.LockGroup.TabIndex = 0
        Me.LockGroup.Text = "Chọn tháng cần khóa"
        '
        'LockYearCheck
        '
        Me.LockYearCheck.Location = New Point(12, 26)
        Me.LockYearCheck.Name = "LockYearCheck"
        Me.LockYearCheck.Size = New Size(110, 19)
        Me.LockYearCheck.TabIndex = 0
        Me.LockYearCheck.Text = "Cả năm"
        '
        'LockMonth01Check
        '
        Me.LockMonth01Check.Location = New Point(12, 52)
        Me.LockMonth01Check.Name = "LockMonth01Check"
        Me.LockMonth01Check.Size = New Size(100, 19)
        Me.LockMonth01Check.TabIndex = 1
        Me.LockMonth01Check.Text = "Tháng 1"
        '
        'LockMonth02Check
        '
        Me.LockMonth02Check.Location = New Point(12, 78)
        Me.LockMonth02Check.Name = "LockMonth02Check"
        Me.LockMonth02Check.Size = New Size(100, 19)
        Me.LockMonth02Check.TabIndex = 2
        Me.LockMonth02Check.Text = "Tháng 2"
        '
        'LockMonth03Check
        '
        Me.LockMonth03Check.Location = New Point(12, 104)
        Me.LockMonth03Check.Name = "LockMonth03Check"
        Me.LockMonth03Check.Size = New Size(100, 19)
        Me.LockMonth03Check.TabIndex = 3
        Me.LockMonth03Check.Text = "Tháng 3"
        '
        'LockMonth04Check
        '
        Me.LockMonth04Check.Location = New Point(12, 130)
        Me.LockMonth04Check.Name = "LockMonth04Check"
        Me.LockMonth04Check.Size = New Size(100, 19)
        Me.LockMonth04Check.TabIndex = 4
        Me.LockMonth04Check.Text = "Tháng 4"
        '
        'LockMonth05Check
        '
        Me.LockMonth05Check.Location = New Point(12, 156)
        Me.LockMonth05Check.Name = "LockMonth05Check"
        Me.LockMonth05Check.Size = New Size(100, 19)
        Me.LockMonth05Check.TabIndex = 5
        Me.LockMonth05Check.Text = "Tháng 5"
        '
        'LockMonth06Check
        '
        Me.LockMonth06Check.Location = New Point(12, 182)
        Me.LockMonth06Check.Name = "LockMonth06Check"
        Me.LockMonth06Check.Size = New Size(100, 19)
        Me.LockMonth06Check.TabIndex = 6
        Me.LockMonth06Check.Text = "Tháng 6"
        '
        'LockMonth07Check
        '
        Me.LockMonth07Check.Location = New Point(122, 52)
        Me.LockMonth07Check.Name = "LockMonth07Check"
        Me.LockMonth07Check.Size = New Size(100, 19)
        Me.LockMonth07Check.TabIndex = 7
        Me.LockMonth07Check.Text = "Tháng 7"
        '
        'LockMonth08Check
        '
        Me.LockMonth08Check.Location = New Point(122, 78)
        Me.LockMonth08Check.Name = "LockMonth08Check"
        Me.LockMonth08Check.Size = New Size(100, 19)
        Me.LockMonth08Check.TabIndex = 8
        Me.LockMonth08Check.Text = "Tháng 8"
        '
        'LockMonth09Check
        '
        Me.LockMonth09Check.Location = New Point(122, 104)
        Me.LockMonth09Check.Name = "LockMonth09Check"
        Me.LockMonth09Check.Size = New Size(100, 19)
        Me.LockMonth09Check.TabIndex = 9
        Me.LockMonth09Check.Text = "Tháng 9"
        '
        'LockMonth10Check
        '
        Me.LockMonth10Check.Location = New Point(122, 130)
        Me.LockMonth10Check.Name = "LockMonth10Check"
        Me.LockMonth10Check.Size = New Size(100, 19)
        Me.LockMonth10Check.TabIndex = 10
        Me.LockMonth10Check.Text = "Tháng 10"
        '
        'LockMonth11Check
        '
        Me.LockMonth11Check.Location = New Point(122, 156)
        Me.LockMonth11Check.Name = "LockMonth11Check"
        Me.LockMonth11Check.Size = New Size(100, 19)
        Me.LockMonth11Check.TabIndex = 11
        Me.LockMonth11Check.Text = "Tháng 11"
        '
        'LockMonth12Check
        '
        Me.LockMonth12Check.Location = New Point(122, 182)
        Me.LockMonth12Check.Name = "LockMonth12Check"
        Me.LockMonth12Check.Size = New Size(100, 19)
        Me.LockMonth12Check.TabIndex = 12
        Me.LockMonth12Check.Text = "Tháng 12"
        '
        'LockNoteLabel
        '
        Me.LockNoteLabel.Location = New Point(8, 236)
        Me.LockNoteLabel.Name = "LockNoteLabel"
        Me.LockNoteLabel.Text = "Chọn tháng ở danh sách bên phải"
        '
        'SelectAllUsersCheck
        '
        Me.SelectAllUsersCheck.Location = New Point(8, 282)
        Me.SelectAllUsersCheck.Name = "SelectAllUsersCheck"
        Me.SelectAllUsersCheck.Size = New Size(240, 19)
        Me.SelectAllUsersCheck.TabIndex = 2
        Me.SelectAllUsersCheck.Text = "Áp dụng cho mọi người dùng"
        '
        'LockActionGroup
        '
        Me.LockActionGroup.Controls.Add(Me.ListHeaderLabel)
        Me.LockActionGroup.Controls.Add(Me.LockListSecond)
        Me.LockActionGroup.Controls.Add(Me.LockListFirst)
        Me.LockActionGroup.Location = New Point(256, 8)
        Me.LockActionGroup.Name = "LockActionGroup"
        Me.LockActionGroup.Size = New Size(266, 300)
        Me.LockActionGroup.TabIndex = 3
        Me.LockActionGroup.Text = "Lựa chọn tháng dữ liệu Mở/Khóa"
        '
        'ListHeaderLabel
        '
        Me.ListHeaderLabel.Location = New Point(10, 24)
        Me.ListHeaderLabel.Name = "ListHeaderLabel"
        Me.ListHeaderLabel.Text = "Những tháng đã chọn (KHÓA)"
        '
        'LockListSecond
        '
        Me.LockListSecond.Location = New Point(10, 44)
        Me.LockListSecond.Name = "LockListSecond"
        Me.LockListSecond.Size = New Size(246, 190)
        Me.LockListSecond.TabIndex = 1
        Me.LockListSecond.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        '
        'LockListFirst
        '
        Me.LockListFirst.Location = New Point(10, 240)
        Me.LockListFirst.Name = "LockListFirst"
        Me.LockListFirst.Size = New Size(246, 52)
        Me.LockListFirst.TabIndex = 2
        '
        'LockButton
        '
        Me.LockButton.Location = New Point(256, 318)
        Me.LockButton.Name = "LockButton"
        Me.LockButton.Size = New Size(120, 26)
        Me.LockButton.TabIndex = 4
        Me.LockButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LockButton.Text = "Thực thi"
        '
        'CancelLockButton
        '
        Me.CancelLockButton.Location = New Point(392, 318)
        Me.CancelLockButton.Name = "CancelLockButton"
        Me.CancelLockButton.Size = New Size(130, 26)
        Me.CancelLockButton.TabIndex = 5
        Me.CancelLockButton.Text = "Không Mở Khóa"
        '
        'PendingTab
        '
        Me.PendingTab.Controls.Add(Me.PendingGroup)
        Me.PendingTab.Controls.Add(Me.SelectAllPendingCheck)
        Me.PendingTab.Controls.Add(Me.PendingNoteLabel)
        Me.PendingTab.Controls.Add(Me.PendingListSecond)
        Me.PendingTab.Controls.Add(Me.PendingListFirst)
        Me.PendingTab.Controls.Add(Me.PendingButton)
        Me.PendingTab.Controls.Add(Me.CancelPendingButton)
        Me.PendingTab.Name = "PendingTab"
        Me.PendingTab.TabIndex = 1
        Me.PendingTab.Text = "Cho sửa dữ liệu"
        '
        'PendingGroup
        '
        Me.PendingGroup.Controls.Add(Me.PendingYearCheck)
        Me.PendingGroup.Controls.Add(Me.PendingMonth01Check)
        Me.PendingGroup.Controls.Add(Me.PendingMonth02Check)
        Me.PendingGroup.Controls.Add(Me.PendingMonth03Check)
        Me.PendingGroup.Controls.Add(Me.PendingMonth04Check)
        Me.PendingGroup.Controls.Add(Me.PendingMonth05Check)
        Me.PendingGroup.Controls.Add(Me.PendingMonth06Check)
        Me.PendingGroup.Controls.Add(Me.PendingMonth07Check)
        Me.PendingGroup.Controls.Add(Me.PendingMonth08Check)
        Me.PendingGroup.Controls.Add(Me.PendingMonth09Check)
        Me.PendingGroup.Controls.Add(Me.PendingMonth10Check)
        Me.PendingGroup.Controls.Add(Me.PendingMonth11Check)
        Me.PendingGroup.Controls.Add(Me.PendingMonth12Check)
        Me.PendingGroup.Location = New Point(8, 8)
        Me.PendingGroup.Name = "PendingGroup"
        Me.PendingGroup.Size = New Size(240, 220)
        Me.PendingGroup.TabIndex = 0
        Me.PendingGroup.Text = "Chọn tháng cho sửa chữa"
        '
        'PendingYearCheck
        '
        Me.PendingYearCheck.Location = New Point(12, 26)
        Me.PendingYearCheck.Name = "PendingYearCheck"
        Me.PendingYearCheck.Size = New Size(110, 19)
        Me.PendingYearCheck.TabIndex = 0
        Me.PendingYearCheck.Text = "Cả năm"
        '
        'PendingMonth01Check
        '
        Me.PendingMonth01Check.Location = New Point(12, 52)
        Me.PendingMonth01Check.Name = "PendingMonth01Check"
        Me.PendingMonth01Check.Size = New Size(100, 19)
        Me.PendingMonth01Check.TabIndex = 1
        Me.PendingMonth01Check.Text = "Tháng 1"
        '
        'PendingMonth02Check
        '
        Me.PendingMonth02Check.Location = New Point(12, 78)
        Me.PendingMonth02Check.Name = "PendingMonth02Check"
        Me.PendingMonth02Check.Size = New Size(100, 19)
        Me.PendingMonth02Check.TabIndex = 2
        Me.PendingMonth02Check.Text = "Tháng 2"
        '
        'PendingMonth03Check
        '
        Me.PendingMonth03Check.Location = New Point(12, 104)
        Me.PendingMonth03Check.Name = "PendingMonth03Check"
        Me.PendingMonth03Check.Size = New Size(100, 19)
        Me.PendingMonth03Check.TabIndex = 3
        Me.PendingMonth03Check.Text = "Tháng 3"
        '
        'PendingMonth04Check
        '
        Me.PendingMonth04Check.Location = New Point(12, 130)
        Me.PendingMonth04Check.Name = "PendingMonth04Check"
        Me.PendingMonth04Check.Size = New Size(100, 19)
        Me.PendingMonth04Check.TabIndex = 4
        Me.PendingMonth04Check.Text = "Tháng 4"
        '
        'PendingMonth05Check
        '
        Me.PendingMonth05Check.Location = New Point(12, 156)
        Me.PendingMonth05Check.Name = "PendingMonth05Check"
        Me.PendingMonth05Check.Size = New Size(100, 19)
        Me.PendingMonth05Check.TabIndex = 5
        Me.PendingMonth05Check.Text = "Tháng 5"
        '
        'PendingMonth06Check
        '
        Me.PendingMonth06Check.Location = New Point(12, 182)
        Me.PendingMonth06Check.Name = "PendingMonth06Check"
        Me.PendingMonth06Check.Size = New Size(100, 19)
        Me.PendingMonth06Check.TabIndex = 6
        Me.PendingMonth06Check.Text = "Tháng 6"
        '
        'PendingMonth07Check
        '
        Me.PendingMonth07Check.Location = New Point(122, 52)
        Me.PendingMonth07Check.Name = "PendingMonth07Check"
        Me.PendingMonth07Check.Size = New Size(100, 19)
        Me.PendingMonth07Check.TabIndex = 7
        Me.PendingMonth07Check.Text = "Tháng 7"
        '
        'PendingMonth08Check
        '
        Me.PendingMonth08Check.Location = New Point(122, 78)
        Me.PendingMonth08Check.Name = "PendingMonth08Check"
        Me.PendingMonth08Check.Size = New Size(100, 19)
        Me.PendingMonth08Check.TabIndex = 8
        Me.PendingMonth08Check.Text = "Tháng 8"
        '
        'PendingMonth09Check
        '
        Me.PendingMonth09Check.Location = New Point(122, 104)
        Me.PendingMonth09Check.Name = "PendingMonth09Check"
        Me.PendingMonth09Check.Size = New Size(100, 19)
        Me.PendingMonth09Check.TabIndex = 9
        Me.PendingMonth09Check.Text = "Tháng 9"
        '
        'PendingMonth10Check
        '
        Me.PendingMonth10Check.Location = New Point(122, 130)
        Me.PendingMonth10Check.Name = "PendingMonth10Check"
        Me.PendingMonth10Check.Size = New Size(100, 19)
        Me.PendingMonth10Check.TabIndex = 10
        Me.PendingMonth10Check.Text = "Tháng 10"
        '
        'PendingMonth11Check
        '
        Me.PendingMonth11Check.Location = New Point(122, 156)
        Me.PendingMonth11Check.Name = "PendingMonth11Check"
        Me.PendingMonth11Check.Size = New Size(100, 19)
        Me.PendingMonth11Check.TabIndex = 11
        Me.PendingMonth11Check.Text = "Tháng 11"
        '
        'PendingMonth12Check
        '
        Me.PendingMonth12Check.Location = New Point(122, 182)
        Me.PendingMonth12Check.Name = "PendingMonth12Check"
        Me.PendingMonth12Check.Size = New Size(100, 19)
        Me.PendingMonth12Check.TabIndex = 12
        Me.PendingMonth12Check.Text = "Tháng 12"
        '
        'SelectAllPendingCheck
        '
        Me.SelectAllPendingCheck.Location = New Point(8, 236)
        Me.SelectAllPendingCheck.Name = "SelectAllPendingCheck"
        Me.SelectAllPendingCheck.Size = New Size(240, 19)
        Me.SelectAllPendingCheck.TabIndex = 1
        Me.SelectAllPendingCheck.Text = "Chọn tất cả"
        '
        'PendingNoteLabel
        '
        Me.PendingNoteLabel.Location = New Point(256, 12)
        Me.PendingNoteLabel.Name = "PendingNoteLabel"
        Me.PendingNoteLabel.Text = "Những tháng đã chọn (KHÔNG CHO SỬA)"
        '
        'PendingListSecond
        '
        Me.PendingListSecond.Location = New Point(256, 32)
        Me.PendingListSecond.Name = "PendingListSecond"
        Me.PendingListSecond.Size = New Size(266, 210)
        Me.PendingListSecond.TabIndex = 3
        Me.PendingListSecond.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        '
        'PendingListFirst
        '
        Me.PendingListFirst.Location = New Point(256, 248)
        Me.PendingListFirst.Name = "PendingListFirst"
        Me.PendingListFirst.Size = New Size(266, 52)
        Me.PendingListFirst.TabIndex = 4
        '
        'PendingButton
        '
        Me.PendingButton.Location = New Point(256, 318)
        Me.PendingButton.Name = "PendingButton"
        Me.PendingButton.Size = New Size(120, 26)
        Me.PendingButton.TabIndex = 5
        Me.PendingButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PendingButton.Text = "Thực thi"
        '
        'CancelPendingButton
        '
        Me.CancelPendingButton.Location = New Point(392, 318)
        Me.CancelPendingButton.Name = "CancelPendingButton"
        Me.CancelPendingButton.Size = New Size(130, 26)
        Me.CancelPendingButton.TabIndex = 6
        Me.CancelPendingButton.Text = "Không Cho Sửa"
        '
        'StatusLabel
        '
        Me.StatusLabel.Location = New Point(12, 436)
        Me.StatusLabel.Name = "StatusLabel"
        '
        'ExitButton
        '
        Me.ExitButton.Location = New Point(448, 430)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New Size(100, 28)
        Me.ExitButton.TabIndex = 3
        Me.ExitButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExitButton.Text = "Thoát"
        '
        'LockPermissionForm
        '
        Me.ClientSize = New Size(560, 470)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.ExitButton)
        Me.KeyPreview = True
        Me.Name = "LockPermissionForm"
        Me.Text = "Cập nhật dữ liệu"
        Me.ResumeLayout(False)
    End Sub

End Class
