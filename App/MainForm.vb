''' <summary>
''' Builds the main window's menus and session display from the menu form f_L_Menu, whose items it
''' reads at load and lists in the explorer bars. Every explorer-bar and toolbar item click goes to
''' MenuForms.Run. Several buttons fire f_L_Menu items by PerformClick, so each takes its enabled
''' state from its item. ShowSession fills the server, database, period, user and company labels and
''' sets ky. It runs on load, on each activation, on a system-bar click and after a month change,
''' and the month prompt reads ky back as its default.
''' </summary>
Public NotInheritable Class MainForm

    ''' <summary>
    ''' Holds the period as two-digit month, slash, four-digit year. It is set only by ShowSession
    ''' and is the default text of the month prompt in CmdChuyenThang_Click.
    ''' </summary>
    Private ky As String
    Private Ma_CN As Integer

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        ' Handlers are attached here in code rather than by Handles clauses. All five explorer
        ' bars share ExplorerBar_ItemClick for item clicks.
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
        AddHandler EB_Tab1.ItemClick, AddressOf ExplorerBar_ItemClick
        AddHandler ExplorerBarTab2.ItemClick, AddressOf ExplorerBar_ItemClick
        AddHandler ExplorerBarTab3.ItemClick, AddressOf ExplorerBar_ItemClick
        AddHandler ExplorerBarTab4.ItemClick, AddressOf ExplorerBar_ItemClick
        AddHandler ExplorerBarMe.ItemClick, AddressOf ExplorerBar_ItemClick
        AddHandler ToolbarManagerMain.ItemClick, AddressOf ToolbarManagerMain_ItemClick
    End Sub

    ''' <summary>
    ''' The explorer bars list, menu by menu of the main window, the functions that are in the
    ''' program; the buttons do what their items in the main window do, enabled as they are.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        Dim m = f_L_Menu
        MenuForms.FillExplorer(EB_Tab1, m.Bar_dm_chung, m.Bar_dm_cn, m.Bar_dm_hh, m.Bar_dm_cp)
        MenuForms.FillExplorer(ExplorerBarTab2, m.Bar_NhapPs, m.Bar_tscd, m.Bar_cpcpb, m.Bar_luong_tv, m.Bar_luong_vp, m.Bar_xlct)
        MenuForms.FillExplorer(ExplorerBarTab3, m.Bar_Soketoan, m.BarSubItem7, m.Bar_So_ktdm, m.Bar_So_ktdmkho, m.Bar_so_ktdmlo, m.Bar_So_ktcn, m.So_ktcn_ct, m.So_kthoadon, m.Bar_So_kthd, m.Bar_soptdt, m.Bar_Soptcp, m.Bar_so_ktgtct)
        MenuForms.FillExplorer(ExplorerBarTab4, m.Bar_BCTC, m.Bar_Thue)
        MenuForms.FillExplorer(ExplorerBarMe, m.Bar_phanquyen, m.Bar_BaoTriHeThong, m.Bar_CongCuTienIch, m.Bar_Help)
        MenuForms.Wire(SmartBarButton1, "MainForm2")
        MenuForms.Wire(SmartBarButton2, "MainMenuForm")
        MenuForms.Wire(SmartBarButton3, "NavigationMenuForm")
        MenuForms.Wire(BarSmart04, "ReportMenuForm")
        ' Enabled states are copied once. Closing only hides the form, so Load does not run again,
        ' and later changes to these menu items are not mirrored on the buttons.
        CostButton.Enabled = m.Bar_Soptcp_01.Enabled
        DataTransferButton.Enabled = m.Bar_BaoTriHeThong_04.Enabled
        ContactButton.Enabled = m.BarLargeButtonItem3.Enabled
        ShowSession()
    End Sub

    Private Sub ShowSession()
        ' The month is padded to two digits: a date in month 3 gives "03/" followed by its
        ' four-digit year.
        ky = Format(G.Von_bang_ngay, "MM/yyyy")
        ServerNameLabel.Text = ConnectionStrings.ServerName
        DataNameLabel.Text = ConnectionStrings.DatabaseName
        PeriodLabel.Text = ky
        UserNameLabel.Text = MenuForms.UserName()
        CompanyNameLabel.Text = MenuForms.CompanyName()
    End Sub

    Private Sub MainForm_Activated(ByVal sender As Object, ByVal e As EventArgs)
        ' Activated fires whenever the window regains focus, so returning from another form shows
        ' any change to the working date or session made there.
        ShowSession()
    End Sub

    ''' <summary>
    ''' Closing hides the window, which keeps its state for the next time it is opened.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        ' Only a close started by the user is cancelled. Closes from application exit, Windows
        ' shutdown or task manager go through, so the program can still end.
        If e.CloseReason <> CloseReason.UserClosing Then Return
        e.Cancel = True
        Me.Hide()
    End Sub

    Private Sub ExplorerBar_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
        ' The clicked Infragistics explorer-bar item is handed on as is; MenuForms.Run decides
        ' what it opens.
        MenuForms.Run(e.Item)
    End Sub

    Private Sub ToolbarManagerMain_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' DevExpress toolbar items also go to MenuForms.Run, which must therefore accept items of
        ' both libraries.
        MenuForms.Run(e.Item)
    End Sub

    ''' <summary>
    ''' An explorer bar that takes the focus brings its tab forward.
    ''' </summary>
    Private Sub EB_Tab1_Enter(ByVal sender As Object, ByVal e As EventArgs)
        TabControl.SelectedTab = TabPageControl1
    End Sub

    Private Sub ExplorerBarTab2_Enter(ByVal sender As Object, ByVal e As EventArgs)
        TabControl.SelectedTab = TabPageControl2
    End Sub

    Private Sub ExplorerBarTab3_Enter(ByVal sender As Object, ByVal e As EventArgs)
        TabControl.SelectedTab = TabPageControl3
    End Sub

    Private Sub ExplorerBarTab4_Enter(ByVal sender As Object, ByVal e As EventArgs)
        TabControl.SelectedTab = TabPageControl4
    End Sub

    Private Sub EB_Tab1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Enter is turned into Tab, so focus moves on to the next control. SendKeys.Send sends the
        ' key to the active application.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub ExplorerBarTab2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub ExplorerBarTab3_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub ExplorerBarTab4_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub ExplorerBarMe_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>
    ''' A click on the system bar reads the session again (month, user, company).
    ''' </summary>
    Private Sub ExplorerBarMe_Click(ByVal sender As Object, ByVal e As EventArgs)
        ShowSession()
    End Sub

    Private Sub DynamicReportButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        MenuForms.Open(GetType(ReportMenuForm))
    End Sub

    Private Sub OpenTeamViewerButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        MenuForms.StartTeamViewer()
    End Sub

    ''' <summary>
    ''' Moves the working date to the first day of the month typed as month/year; the main window
    ''' shows the new period.
    ''' </summary>
    Private Sub CmdChuyenThang_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' ky is offered as the default. InputBox returns an empty string on Cancel, which the next
        ' line treats as no change.
        Dim s = InputBox("Tháng làm việc (tháng/năm):", "Chuyển tháng", ky).Trim()
        If s = "" Then Return
        Dim d As Date
        ' Both "7/" and "07/" before a four-digit year are accepted. With no day given, the parsed
        ' date is the first of that month at midnight. The invariant culture keeps "/" as the
        ' separator. Month 13, a two-digit year or a bare year fail here.
        If Not Date.TryParseExact(s, {"M/yyyy", "MM/yyyy"}, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then
            MsgBox("Tháng không hợp lệ: " & s, MsgBoxStyle.Exclamation)
            Return
        End If
        ' The new date is stored before both ShowSession calls. The local one reads it back to
        ' reset ky and the period label, and the menu form's own ShowSession then runs with the
        ' new value.
        G.Von_bang_ngay = d
        ShowSession()
        f_L_Menu.ShowSession()
    End Sub

    Private Sub OpenBravaliaButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        MenuForms.Open(GetType(MainForm2))
    End Sub

    Private Sub CostButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Runs the same path as clicking Bar_Soptcp_01 on the menu form, including any checks that
        ' item's handler makes.
        f_L_Menu.Bar_Soptcp_01.PerformClick()
    End Sub

    Private Sub CostButton_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub DataTransferButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Same forwarding as CostButton_Click, to the Bar_BaoTriHeThong_04 item whose enabled
        ' state this button copied at load.
        f_L_Menu.Bar_BaoTriHeThong_04.PerformClick()
    End Sub

    Private Sub ContactButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Fires BarLargeButtonItem3 on the menu form, the item whose enabled state ContactButton
        ' copied at load.
        f_L_Menu.BarLargeButtonItem3.PerformClick()
    End Sub
End Class
