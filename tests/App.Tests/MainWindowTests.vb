Imports App
Imports DevExpress.XtraNavBar

Public Class MainWindowTests
    ''' <summary>A fresh database chosen as the login does, with the company named.</summary>
    Private Shared Function NewSession() As String
        Dim db = TestDatabase.Create("menu")
        TestDatabase.Exec("INSERT INTO HT_CongTy (TenDVCS) VALUES (@p0)", "Công ty An Phát")
        Return db
    End Function

    ''' <summary>Runs the test on the main window shown on a fresh session, then closes the windows it opened.</summary>
    Private Shared Sub WithMainWindow(ByVal test As Action(Of RibbonForm))
        NewSession()
        Dim before = Application.OpenForms.Cast(Of Form)().ToList()
        Dim m = MainMenuAlias.f_L_Menu
        Try
            m.Show()
            test(m)
        Finally
            For Each f In Application.OpenForms.Cast(Of Form)().Except(before).ToList()
                f.Dispose()
            Next
            m.Dispose()
        End Try
    End Sub

    Private Shared Function Shown(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
    End Function

    ''' <summary>Types the answer into the input box titled so, and accepts it.</summary>
    Private NotInheritable Class InputAnswer
        Implements IDisposable
        Private WithEvents Tick As New Timer With {.Interval = 50, .Enabled = True}
        Private ReadOnly _title As String, _answer As String
        Public Sub New(ByVal title As String, ByVal answer As String)
            _title = title : _answer = answer
        End Sub
        Private Sub Tick_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tick.Tick
            For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Text = _title AndAlso x.AcceptButton IsNot Nothing).ToList()
                f.Controls.OfType(Of TextBox)().First().Text = _answer
                f.AcceptButton.PerformClick()
            Next
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            Tick.Dispose()
        End Sub
    End Class

    <Fact>
    Public Sub OkOfServerSelectDialogOpensTheMainWindowShowingTheSession()
        Dim db = NewSession()
        Dim m As RibbonForm = Nothing
        Using f As New ServerSelectDialog(), boxes As New MessageBoxes()
            f.Show()
            f.Txt_Ten_Server.Text = "localhost"
            f.CmdList.PerformClick()
            f.Lst_database.SelectedItem = db
            f.CmdOK.PerformClick()
            m = MainMenuAlias.f_L_Menu
        End Using
        Try
            Assert.True(m.Visible)
            Assert.Equal({"localhost", db, TestDatabase.User, "Công ty An Phát", Format(Today, "MM/yyyy")}, {m.LblTenServer.Text, m.LblTendata.Text, m.LblUserName.Text, m.LblTenCty.Text, m.LblKy.Text})
            Assert.Same(m.LblUserName, Global.App.My.MyProject.Forms.SMenu.Lbl_nguoi_su_dung)
            ' With no user signed in to the program, the user is the server's login.
            giaidieu.Ten_Nhan_Vien = ""
            m.ShowSession()
            Assert.Equal(CStr(TestDatabase.Scalar("SELECT SUSER_SNAME()")), m.LblUserName.Text)
        Finally
            m.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AMenuItemOpensItsFormAndItemsWithoutAFormInTheBuildStayDisabled()
        WithMainWindow(
            Sub(m)
                m.BarButtonItem210.PerformClick()
                Dim d = Shown(Of ServerSelectDialog)()
                ' Another database chosen there shows when the main window comes back.
                Using boxes As New MessageBoxes()
                    d.Txt_Ten_Server.Text = "localhost"
                    d.CmdList.PerformClick()
                    d.Lst_database.SelectedItem = "master"
                    d.CmdOK.PerformClick()
                End Using
                Application.RaiseIdle(EventArgs.Empty)
                Assert.Equal("master", m.LblTendata.Text)
                Assert.False(m.Bar_luong_vp_04.Enabled)
                Assert.False(m.Bar_CongCu_ChonExcel.Enabled)
                Assert.Null(MenuForms.Find("InputDialog"))
                ' The list views show each menu's items, a disabled one grey; activating that opens nothing.
                Dim items = {m.ulv_DanhMuc, m.ulv_SoKeToan, m.ulv_SoCongNo, m.ulvSoHangTonKho, m.ulv_XuLyCuoiThang}.SelectMany(Function(l) l.Items.Cast(Of ListViewItem)()).ToList()
                Assert.All(items, Sub(i) Assert.Equal(If(CType(i.Tag, DevExpress.XtraBars.BarItem).Enabled, Drawing.SystemColors.WindowText, Drawing.SystemColors.GrayText), i.ForeColor))
                Dim grey = items.Last()
                CType(grey.Tag, DevExpress.XtraBars.BarItem).Enabled = False
                Dim count = Application.OpenForms.Count
                grey.Selected = True
                grey.ListView.GetType().GetMethod("OnItemActivate", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(grey.ListView, {EventArgs.Empty})
                Assert.Equal(count, Application.OpenForms.Count)
                Assert.Equal(m.Bar_Soketoan.ItemLinks.Where(Function(l) Not TypeOf l.Item Is DevExpress.XtraBars.BarStaticItem).Count() + m.BarSubItem7.ItemLinks.Count, m.ulv_SoKeToan.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub PagedDataViewShowsTheTableChosenInTheTableListAPageAtATime()
        WithMainWindow(
            Sub(m)
                TestDatabase.Exec("INSERT INTO dmvt (Ma_vt, Ten_vt) VALUES ('VT1', N'A'), ('VT2', N'B'), ('VT3', N'C'), ('VT4', N'D'), ('VT5', N'E')")
                strActiveServerTable = "[localhost].[x].[dbo].[dmvt]"
                m.Bar_CongCu_21.PerformClick()
                Dim v = Application.OpenForms.Cast(Of Form)().SelectMany(Function(f) f.Controls.OfType(Of PagedDataView)()).Single()
                Dim codes = Function() String.Join(",", CType(v.GridControl.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) r("Ma_vt")))
                Assert.Equal({"dmvt", "Tổng số dòng: 5", "VT1,VT2,VT3,VT4,VT5"}, {v.TableNameLabel.Text, v.RowsTotalLabel.Text, codes()})
                v.RowNumberEdit.Text = "2"
                v.FirstPageButton.PerformClick() : v.NextPageButton.PerformClick()
                Assert.Equal({"VT3,VT4", "2", "3", "3"}, {codes(), v.CurrentPageEdit.Text, v.TotalPagesEdit.Text, v.CurrentRowEdit.Text})
                v.LastRowButton.PerformClick()
                Assert.Equal({"VT5", "3", "5"}, {codes(), v.CurrentPageEdit.Text, v.CurrentRowEdit.Text})
                v.PreviousPageButton.PerformClick()
                Assert.Equal("VT3,VT4", codes())
                v.ShowAllButton.PerformClick()
                Assert.Equal({"VT1,VT2,VT3,VT4,VT5", "1"}, {codes(), v.TotalPagesEdit.Text})
                v.MainGridView.FocusedRowHandle = 4 : v.RowNumberEdit.Text = "2" : v.FirstPageButton.PerformClick()
                Assert.Equal({"VT1,VT2", "1", "3"}, {codes(), v.CurrentPageEdit.Text, v.TotalPagesEdit.Text})
                strActiveServerTable = "[localhost].[x].[dbo].[dmnhomvt]"
                v.RefreshButton.PerformClick()
                Assert.Equal(CType(v.GridControl.DataSource, DataTable).Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName), v.MainGridView.Columns.Select(Function(c) c.FieldName))
            End Sub)
    End Sub

    <Fact>
    Public Sub ExitClosesTheProgramsWindows()
        WithMainWindow(
            Sub(m)
                m.BarButtonItem210.PerformClick()
                Dim other = Shown(Of ServerSelectDialog)()
                m.BarLargeButtonItem1.PerformClick()
                Assert.False(m.Visible)
                Assert.False(other.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub MainFormChangesTheWorkingMonthAndRefusesABadOne()
        WithMainWindow(
            Sub(m)
                Dim f As New MainForm()
                f.Show()
                Using answer As New InputAnswer("Chuyển tháng", "3/2025")
                    f.CmdChuyenThang.PerformClick()
                End Using
                Assert.Equal(#3/1/2025#, G.Von_bang_ngay)
                Assert.Equal("03/2025", f.PeriodLabel.Text)
                Assert.Equal("03/2025", m.LblKy.Text)
                Using answer As New InputAnswer("Chuyển tháng", "13/2025"), boxes As New MessageBoxes()
                    f.CmdChuyenThang.PerformClick()
                    Assert.Single(boxes.Texts)
                End Using
                Assert.Equal(#3/1/2025#, G.Von_bang_ngay)
                Assert.Equal("Công ty An Phát", f.CompanyNameLabel.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub MainFormSaysWhereTheRemoteSupportProgramIsMissing()
        WithMainWindow(
            Sub(m)
                Dim path = Environment.GetEnvironmentVariable("PATH")
                Dim f As New MainForm()
                f.Show()
                Try
                    Environment.SetEnvironmentVariable("PATH", IO.Path.GetTempPath())
                    Using boxes As New MessageBoxes()
                        f.OpenTeamViewerButton.PerformClick()
                        Assert.Contains("TeamViewer", boxes.Texts.Single())
                    End Using
                Finally
                    Environment.SetEnvironmentVariable("PATH", path)
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub MainForm2OpensACatalogTableEditsAndSavesIt()
        WithMainWindow(
            Sub(m)
                TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES ('111', N'Tiền mặt'), ('112', N'Tiền gửi')")
                Using boxes As New MessageBoxes()
                    Dim f As New MainForm2()
                    f.Show()
                    Assert.True(f.B1MoKttk.Enabled)
                    Assert.False(f.B1MoKtcn.Enabled)
                    f.B1MoKttk.PerformClick()
                    Dim rows = f.BravaliaGrid0.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CType(r.DataBoundItem, DataRowView)).ToList()
                    Assert.Equal(2, rows.Count)
                    rows.First(Function(r) CStr(r("Tk")) = "111")("Ten_tk") = "Tiền mặt tại quỹ"
                    f.BravaliaGrid0.CurrentCell = f.BravaliaGrid0.Rows(rows.FindIndex(Function(r) CStr(r("Tk")) = "112")).Cells(0)
                    f.B03Item16.PerformClick()
                    f.B03Item08.PerformClick()
                    Assert.Empty(boxes.Texts)
                    Assert.Equal("Tiền mặt tại quỹ", TestDatabase.Scalar("SELECT Ten_tk FROM dmtk WHERE Tk = '111'"))
                    Assert.Equal(1, CInt(TestDatabase.Scalar("SELECT COUNT(*) FROM dmtk")))
                    ' Viewing balances opens the table in a tab of its own, read only.
                    f.XemSoDuKtdm.PerformClick()
                    Assert.Equal(1, f.TabBravalia.SelectedIndex)
                    Assert.True(f.BravaliaGrid1.ReadOnly)
                    f.Dispose()
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub NavigationLinksDoWhatTheMainWindowsItemsDo()
        WithMainWindow(
            Sub(m)
                Dim f As New MainMenuForm()
                f.Show()
                Assert.Equal(m.Bar_NhapPs_01.Enabled, f.Group1Item1.Enabled)
                f.Group5.ItemLinks.First(Function(l) l.Item Is f.Group3Item2).PerformClick()
                Assert.NotNull(Shown(Of ServerSelectDialog)())
                Dim r As New ReportMenuForm()
                r.Show()
                Assert.Equal(m.Bar_Soketoan_01.Enabled, r.GroupOneItemZero.Enabled)
                Assert.Contains("Công ty An Phát", r.HeaderLabel.Text)
                Dim f2 As New MainMenuForm2()
                f2.Show()
                Assert.Contains("Công ty An Phát", f2.LabelControl1.Text)
                Assert.Contains(ConnectionStrings.DatabaseName, f2.LabelControl1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub AStageUnfoldsItsGroupOfFunctions()
        WithMainWindow(
            Sub(m)
                TestDatabase.Exec("INSERT INTO HT_ThietLap (Ma_Thiet_Lap, Gia_Tri) VALUES ('CheDoKeToan', N'Thông tư 200')")
                Dim f As New NavigationMenuForm()
                f.Show()
                Assert.Equal("Thông tư 200", f.TxtChedoKt.Text)
                Assert.Equal({True, False, False, False}, f.NavBarControl.Groups.Cast(Of NavBarGroup)().Select(Function(g) g.Expanded))
                f.CboGiaidoan.SelectedIndex = 2
                Assert.Equal({False, False, True, False}, f.NavBarControl.Groups.Cast(Of NavBarGroup)().Select(Function(g) g.Expanded))
                Dim s As New StageNavigationForm()
                s.Show()
                s.StageCombo.SelectedIndex = 1
                Assert.Equal(s.StageCombo.Text, s.ModeLabel.Text)
                Assert.Equal({False, True, False, False}, s.NavBar.Groups.Cast(Of NavBarGroup)().Select(Function(g) g.Expanded))
                Assert.Equal(Format(G.Von_bang_ngay, "MM/yyyy"), s.txt_Thang.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheFontConverterStartsAsAProgramOfItsOwn()
        WithMainWindow(
            Sub(m)
                Dim mine = Function() Process.GetProcesses().Where(Function(p) IO.File.Exists("/proc/" & p.Id & "/cmdline") AndAlso IO.File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains("ConvertDB.exe") AndAlso
                                                                      IO.File.ReadAllText("/proc/" & p.Id & "/stat").Split(" "c)(3) = CStr(Process.GetCurrentProcess().Id)).ToList()
                m.Bar_CongCu_01.PerformClick()
                Assert.Empty(Application.OpenForms.OfType(Of ConvertDB.VietFontConverter.frmMain)())
                ' The child shows its own command line only once it has started mono on ConvertDB.exe.
                Dim until = Now.AddSeconds(10)
                While mine().Count = 0 AndAlso Now < until
                    Threading.Thread.Sleep(100)
                End While
                Dim started = Assert.Single(mine())
                Assert.False(started.WaitForExit(3000))
                started.Kill()
            End Sub)
    End Sub

    <Fact>
    Public Sub TheTabbedMenuListsTheFunctionsInTheBuildAndOpensThem()
        WithMainWindow(
            Sub(m)
                Dim f As New TabbedNavigationForm()
                f.Show()
                Dim bar = f.Controls.Find("NavigationExplorerBar", True).Cast(Of Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar)().Single()
                Dim items = bar.Groups.SelectMany(Function(g) g.Items).Select(Function(i) i.Text).ToList()
                Assert.Contains(m.BarButtonItem210.Caption, items)
                Assert.DoesNotContain(m.Bar_luong_vp_04.Caption, items)
                bar.Controls.OfType(Of Button)().First(Function(b) b.Text = m.BarButtonItem210.Caption).PerformClick()
                Assert.NotNull(Shown(Of ServerSelectDialog)())
            End Sub)
    End Sub

    <Fact>
    Public Sub DatabaseLoginSignsInToTheChosenDatabaseOrRefusesNone()
        Dim db = NewSession()
        Dim m As RibbonForm = Nothing
        Using f As New DatabaseLoginForm(), boxes As New MessageBoxes()
            f.Show()
            ConnectionStrings.DatabaseName = Nothing
            f.OkButton.PerformClick()
            Assert.Single(boxes.Texts)
            Assert.Null(ConnectionStrings.DatabaseName)
            ' The account's default database (master for this login) in place of a chosen one.
            f.FirstCheck.Checked = True
            f.OkButton.PerformClick()
            Assert.Equal("master", ConnectionStrings.DatabaseName)
            f.Show()
            f.FirstCheck.Checked = False
            f.ListButton.PerformClick()
            f.DatabaseLookup.EditValue = db
            f.OkButton.PerformClick()
            Assert.False(f.Visible)
            m = MainMenuAlias.f_L_Menu
        End Using
        Try
            Assert.True(m.Visible)
            Assert.Equal(db, ConnectionStrings.DatabaseName)
            Assert.Equal(db, m.LblTendata.Text)
        Finally
            m.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DatabaseLoginTakesAPasswordKeptEncrypted()
        Dim db = NewSession(), user = "u" & Guid.NewGuid().ToString("N").Substring(0, 8)
        TestDatabase.Exec("CREATE LOGIN [" & user & "] WITH PASSWORD = '" & Global.App.Singletons.MaintenanceData.Encrypt("mk123") & "'")
        Using f As New DatabaseLoginForm(), boxes As New MessageBoxes()
            f.Show()
            f.SecondCheck.Checked = False
            f.UserNameText.Text = user
            f.PasswordText.Text = "sai"
            f.FirstCheck.Checked = True
            f.OkButton.PerformClick()
            Assert.Single(boxes.Texts)
            f.PasswordText.Text = "mk123"
            f.OkButton.PerformClick()
            Assert.False(f.Visible)
            Assert.Equal(user, giaidieu.Ten_Nhan_Vien)
        End Using
        MainMenuAlias.f_L_Menu.Dispose()
    End Sub
End Class
