Imports System.Data.SqlClient
Imports App
Imports M = App.Singletons.MaintenanceData

''' <summary>The system forms: passwords, backup, database updates and setup, tables, cache, settings.</summary>
Public Class SystemFormsTests
    Private Shared Function Scalar(db As String, sql As String) As Object
        Using c = NewConnection(db), cmd As New SqlCommand(sql, c)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Shared Function HasColumn(db As String, table As String, column As String) As Boolean
        Return CInt(Scalar(db, "SELECT COUNT(*) FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = '" & table & "' AND COLUMN_NAME = '" & column & "'")) > 0
    End Function

    <Fact>
    Public Sub ChangePasswordChecksTheOldOneAndKeepsTheNewOneAsTheOldWasKept()
        TestDatabase.Create("pwd")
        Dim user = "u" & Guid.NewGuid().ToString("N").Substring(0, 8)
        M.SaveLogin("localhost", user, M.Encrypt("cu"))
        giaidieu.Ten_Nhan_Vien = user
        Using f As New ChangePasswordForm(), boxes As New MessageBoxes()
            f.Show()
            f.TxtOldPassword.Text = "sai" : f.TxtNewPassword.Text = "moi"
            f.CmdOk.PerformClick()
            Assert.Single(boxes.Texts)
            f.TxtOldPassword.Text = "cu"
            f.CmdOk.PerformClick()
        End Using
        Using c As New SqlConnection("Data Source=localhost;Pooling=false;User ID=" & user & ";Password=" & M.Encrypt("moi"))
            c.Open()
        End Using
        M.Query("localhost", "sp_droplogin", True, "@loginame", user)
    End Sub

    <Fact>
    Public Sub BackupWritesACopyOfTheWorkingDatabase()
        TestDatabase.Create("bak")
        TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES ('111', N'Tiền mặt')")
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".bak")
        Using f As New BackupProgressForm(), boxes As New MessageBoxes()
            f.Show()
            f.TxtCheDoHienHanh.Text = file
            f.Cmd_XuLy.PerformClick()
        End Using
        Dim copy = "bak_" & Guid.NewGuid().ToString("N").Substring(0, 8)
        M.Query("localhost", "sp_attach_db", True, "@dbname", copy, "@filename1", file)
        Assert.Equal("Tiền mặt", Scalar(copy, "SELECT Ten_tk FROM dmtk WHERE Tk = '111'"))
    End Sub

    <Fact>
    Public Sub UpdateRunsTheScriptOnTheChosenDatabasesAndRefusesNone()
        TestDatabase.Create("upd")
        Dim other = "upd_" & Guid.NewGuid().ToString("N").Substring(0, 8)
        AccExec("CREATE DATABASE [" & other & "]")
        Dim script = IO.Path.GetTempFileName()
        IO.File.WriteAllText(script, "CREATE TABLE t_cap_nhat (a int)" & vbLf & "GO" & vbLf)
        Using f As New DatabaseUpdateForm(), boxes As New MessageBoxes()
            f.Show()
            f.TxtPath.Text = script
            f.CmdOk.PerformClick()
            Assert.Single(boxes.Texts)
            f.List_db_Nguon.SelectedItem = other
            PressKey(f.List_db_Nguon, Keys.Enter)
            f.CmdOk.PerformClick()
        End Using
        Assert.Equal(0, Scalar(other, "SELECT COUNT(*) FROM t_cap_nhat"))
    End Sub

    <Fact>
    Public Sub UpdateOfManyDatabasesPutsItemCodesInCapitals()
        Dim db = TestDatabase.Create("upd2")
        TestDatabase.Exec("INSERT INTO dmvt (Ma_vt, Ten_vt) VALUES ('vt01', N'Thép')")
        Using f As New DatabaseUpdateForm2()
            f.Show()
            f.List_db_Nguon.SelectedItem = db
            PressKey(f.List_db_Nguon, Keys.Enter)
            f.SmartProCheckEdit.Checked = False : f.AutoCapitalizeCheckEdit.Checked = True
            f.OkButton.PerformClick()
        End Using
        Assert.Equal("VT01", TestDatabase.Scalar("SELECT Ma_vt FROM dmvt"))
    End Sub

    <Fact>
    Public Sub SetupCreatesADatabaseWithTheSchemaAndRefusesATakenName()
        Dim taken = TestDatabase.Create("set")
        Dim name = "set_" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Using f As New DatabaseSetupForm(), boxes As New MessageBoxes()
            f.Show()
            f.DatabaseNameEditor.Text = taken
            f.OkButton.PerformClick()
            Assert.Single(boxes.Texts)
            f.DatabaseNameEditor.Text = name
            f.OkButton.PerformClick()
        End Using
        Assert.Equal(0, Scalar(name, "SELECT COUNT(*) FROM dmtk"))
    End Sub

    <Fact>
    Public Sub AddColumnsAddsTheProjectColumnAndTheMissingTables()
        Dim db = TestDatabase.Create("col")
        TestDatabase.Exec("DROP TABLE Khoa_so")
        Using f As New AddColumnsForm(), boxes As New MessageBoxes()
            f.Show()
            f.AddColumnButton.PerformClick()
            f.AddTableButton.PerformClick()
        End Using
        Assert.True(HasColumn(db, "Ct", "ma_cong_trinh"))
        Assert.Equal(0, TestDatabase.Scalar("SELECT COUNT(*) FROM Khoa_so"))
    End Sub

    <Fact>
    Public Sub TableReplaceWritesTheValueInTheColumnChosenInTheTableList()
        TestDatabase.Create("rep")
        TestDatabase.Exec("INSERT INTO dmvt (Ma_vt, Ten_vt) VALUES ('VT01', N'Thép'), ('VT02', N'Sắt')")
        strActiveServerTable = "" : strActiveServerField = ""
        Using f As New TableReplaceForm(), boxes As New MessageBoxes()
            f.Show()
            f.OkButton.PerformClick()
            Assert.Single(boxes.Texts)
        End Using
        Using l As New TableListForm()
            l.Show()
            Dim t = CType(l.MainGrid.DataSource, DataTable)
            l.MainGridView.FocusedRowHandle = t.Rows.IndexOf(t.Select("TABLE_NAME = 'dmvt' AND COLUMN_NAME = 'Ten_vt'")(0))
            Raise(l.MainGrid, "OnDoubleClick", EventArgs.Empty)
        End Using
        Using f As New TableReplaceForm()
            f.Show()
            Assert.Equal("2", f.TotalRowsEdit.Text)
            f.txtBTTHAY.Text = "Thép lá" : f.VietnameseCheck.Checked = False
            f.OkButton.PerformClick()
        End Using
        Assert.Equal(2, TestDatabase.Scalar("SELECT COUNT(*) FROM dmvt WHERE Ten_vt = 'Thep la'"))
    End Sub

    <Fact>
    Public Sub TextReplaceReplacesInTheChosenColumnAfterABackupAndNotWhenTheBackupDiffers()
        TestDatabase.Create("txt")
        TestDatabase.Exec("INSERT INTO dmvt (Ma_vt, Ten_vt) VALUES ('VT01', N'Thép lá'), ('VT02', N'Thép ống')")
        TestDatabase.Exec("INSERT INTO [_OTHER_CATEGORIES] (Ma_BN, Bang) VALUES ('1', N'Thép')")
        strActiveServerTable = "[localhost].[x].[dbo].[dmvt]" : strActiveServerField = "Ten_vt"
        Using f As New TextReplaceForm(), boxes As New MessageBoxes()
            f.Show()
            f.FindTextBox.Text = "Thép" : f.ReplaceTextBox.Text = "Tôn"
            f.ProcessButton.PerformClick()
            Assert.Single(boxes.Texts)
            Assert.Equal(2, TestDatabase.Scalar("SELECT COUNT(*) FROM dmvt WHERE Ten_vt LIKE N'Tôn %'"))
            Assert.Equal("Tôn", TestDatabase.Scalar("SELECT Bang FROM [_OTHER_CATEGORIES]"))
            Assert.Equal(2, TestDatabase.Scalar("SELECT COUNT(*) FROM dmvt_BACKUP WHERE Ten_vt LIKE N'Thép %'"))
            TestDatabase.Exec("INSERT INTO dmvt (Ma_vt, Ten_vt) VALUES ('VT03', N'Tôn cuộn')")
            f.FindTextBox.Text = "Tôn" : f.ReplaceTextBox.Text = "Inox"
            f.ProcessButton.PerformClick()
        End Using
        Assert.Equal(0, TestDatabase.Scalar("SELECT COUNT(*) FROM dmvt WHERE Ten_vt LIKE 'Inox%'"))
    End Sub

    <Fact>
    Public Sub TextReplaceRefusesNoTableChosenAndShowsTheTablesName()
        TestDatabase.Create("txt")
        strActiveServerTable = "" : strActiveServerField = ""
        Using f As New TextReplaceForm(), boxes As New MessageBoxes()
            f.Show()
            f.ProcessButton.PerformClick()
            Assert.Equal({"Chọn bảng và cột trong Danh sách bảng dữ liệu (nhấn đúp vào cột)."}, boxes.Texts)
        End Using
        strActiveServerTable = "[localhost].[KT2026].[dbo].[dmtk]"
        Using f As New TextReplaceForm()
            f.Show()
            Assert.Equal("dmtk", f.TableNameLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CacheCleanupDeletesTheChosenWorkbooksOnlyAndRefusesNone()
        TestDatabase.Create("cache")
        Dim folder = NewExcelFolder()
        IO.Directory.CreateDirectory(folder)
        IO.File.WriteAllText(IO.Path.Combine(folder, "a.xls"), "") : IO.File.WriteAllText(IO.Path.Combine(folder, "b.xls"), "")
        Using f As New CacheCleanupDialog(), boxes As New MessageBoxes()
            f.Show()
            f.OkButton.PerformClick()
            Assert.Single(boxes.Texts)
            f.LeftList.SelectedItem = "a.xls"
            PressKey(f.LeftList, Keys.Enter)
            f.OkButton.PerformClick()
        End Using
        Assert.Equal({"b.xls"}, IO.Directory.GetFiles(folder).Select(AddressOf IO.Path.GetFileName).ToArray())
    End Sub

    <Fact>
    Public Sub ConnectionSettingsAreKeptForTheServerChoiceAndAPortThatIsNoNumberIsRefused()
        Dim kept = If(IO.File.Exists(SettingsFile), IO.File.ReadAllText(SettingsFile), Nothing)
        Try
            Using f As New ConnectionSettingsForm(), boxes As New MessageBoxes()
                f.Show()
                f.MachineNameEditor.Text = "localhost" : f.TcpNameTextBox.Text = "x1"
                f.CmdCapNhat.PerformClick()
                f.TcpNameTextBox.Text = "1433"
                f.CmdCapNhat.PerformClick()
                Assert.Equal(2, boxes.Texts.Count)
            End Using
            Using d As New ServerSelectDialog()
                d.Show()
                Assert.Equal("localhost,1433", d.Txt_Ten_Server.Text)
            End Using
        Finally
            If kept Is Nothing Then IO.File.Delete(SettingsFile) Else IO.File.WriteAllText(SettingsFile, kept)
        End Try
    End Sub

    <Fact>
    Public Sub PeriodChoiceSetsTheWorkingDateToTheMonthsLastDay()
        TestDatabase.Create("per")
        Using f As New PeriodSelectionForm()
            f.Show()
            f.MonthCombo.Value = 2 : f.NameCombo.Value = 2024
            f.OkButton.PerformClick()
        End Using
        Assert.Equal(#2/29/2024#, G.Von_bang_ngay)
    End Sub

    <Fact>
    Public Sub GridListKeepsTheSettingsEditedInTheGrid()
        TestDatabase.Create("grd")
        TestDatabase.Exec("INSERT INTO HT_ThietLap (Ma_Thiet_Lap, Gia_Tri) VALUES ('A', '1')")
        Using f As New GridListForm()
            f.Show()
            f.MainGridView.SetRowCellValue(0, "Gia_Tri", "2")
            f.Close()
        End Using
        Assert.Equal("2", TestDatabase.Scalar("SELECT Gia_Tri FROM HT_ThietLap WHERE Ma_Thiet_Lap = 'A'"))
    End Sub

    <Fact>
    Public Sub FormatsTakeEffectAreKeptAndOneSeparatorForBothIsRefused()
        TestDatabase.Create("fmt")
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture, def = Globalization.CultureInfo.DefaultThreadCurrentCulture
        Try
            Using f As New FormatSettingsForm(), boxes As New MessageBoxes()
                f.Show()
                f.Txt_PhanCachThapPhan.Text = "." : f.Txt_PhanCachNhom.Text = "."
                f.Cmd_OK.PerformClick()
                Assert.Single(boxes.Texts)
                f._txt_KieuDinhDang.SelectedIndex = 1
                f.Cmd_OK.PerformClick()
            End Using
            Assert.Equal("1,234.5", (1234.5).ToString("#,##0.0"))
            Assert.Equal("MM/dd/yyyy", TestDatabase.Scalar("SELECT Gia_Tri FROM HT_ThietLap WHERE Ma_Thiet_Lap = 'DINH_DANG_NGAY'"))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture : Globalization.CultureInfo.DefaultThreadCurrentCulture = def
        End Try
    End Sub

    <Fact>
    Public Sub FormatsKeptApplyAgainAtTheNextStart()
        TestDatabase.Create("fmt2")
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture, def = Globalization.CultureInfo.DefaultThreadCurrentCulture
        Dim m = MainMenuAlias.f_L_Menu
        Try
            Using f As New FormatSettingsForm()
                f.Show()
                f._txt_KieuDinhDang.SelectedIndex = 1
                f.Cmd_OK.PerformClick()
            End Using
            App.My.MyApplication.UseCulture()
            m.Show()
            Assert.Equal("1,234.5 12/31/2026", (1234.5).ToString("#,##0.0") & " " & #12/31/2026#.ToShortDateString())
        Finally
            m.Dispose()
            Threading.Thread.CurrentThread.CurrentCulture = culture : Globalization.CultureInfo.DefaultThreadCurrentCulture = def
        End Try
    End Sub

    <Fact>
    Public Sub CustomerInformationIsKeptAndAnEmptyNameIsRefused()
        TestDatabase.Create("cus")
        Using f As New CustomerInfoForm(), boxes As New MessageBoxes()
            f.Show()
            f.CmdView.PerformClick()
            Assert.Single(boxes.Texts)
            f.TxtCustomerName.Text = "Công ty A" : f.TxtPhone.Text = "0901"
            f.CmdView.PerformClick()
        End Using
        Using f As New CustomerInfoForm()
            f.Show()
            Assert.Equal({"Công ty A", "0901"}, {f.TxtCustomerName.Text, f.TxtPhone.Text})
        End Using
    End Sub
End Class
