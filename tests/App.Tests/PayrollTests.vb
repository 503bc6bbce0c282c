Imports App

''' <summary>The payroll forms on a database of their own: two departments, three employees, March 2026 the working month.</summary>
Public Class PayrollTests
    Private Shared Function Seed() As String
        Dim db = TestDatabase.Create("pay")
        G.Von_bang_ngay = #3/15/2026#
        TestDatabase.Exec("INSERT INTO dmbp (Ma_tt, Ma_tt_Ten) VALUES ('BP1', N'Xưởng'), ('BP2', N'Văn phòng')")
        TestDatabase.Exec("INSERT INTO dmnv (Ma_nv, Ho_va_Ten, Ma_bp) VALUES ('NV01', N'Nguyễn An', 'BP1'), ('NV02', N'Trần Bình', 'BP1'), ('NV03', N'Lê Chi', 'BP2')")
        Return db
    End Function

    Private Shared Sub Line(type As String, thang As Integer, nv As String, base As Decimal, heSo As Decimal)
        TestDatabase.Exec("INSERT INTO Bang_luong (Loai_luong, Nam, Thang, Ma_nv, Luong_ctu, He_so, Luong) VALUES (@p0, 2026, @p1, @p2, @p3, @p4, @p5)", type, thang, nv, base, heSo, base * heSo)
    End Sub

    Private Shared Function Book(name As String) As String
        Return WorkbookText(IO.Path.Combine(Global.App.ExcelFolder, name & ".xls"))
    End Function

    <Fact>
    Public Sub SeasonalEntryWritesRateDaysAndAmountThenGoesToTheNextEmployee()
        Seed()
        Using f As New SalaryEntryForm(), boxes As New MessageBoxes()
            f.Show()
            Assert.Equal("NV01", f.txtMadm.Text)
            f._txt_Luong.Text = "200000" : f._txt_Luong_1.Text = "0"
            f.CmdOK.PerformClick()
            Assert.Single(boxes.Texts)
            f._txt_Luong_1.Text = "20" : f.Txt_SuDungDVT.Text = "100000"
            f.CmdOK.PerformClick()
            Assert.Equal("NV02", f.txtMadm.Text)
        End Using
        Dim r = TestDatabase.Table("SELECT Luong_ctu, He_so, Luong FROM Bang_luong WHERE Loai_luong = 'TV' AND Nam = 2026 AND Thang = 3 AND Ma_nv = 'NV01'").Rows(0)
        Assert.Equal({200000D, 20D, 4100000D}, {CDec(r(0)), CDec(r(1)), CDec(r(2))})
        Assert.Equal(1, TestDatabase.Scalar("SELECT COUNT(*) FROM Bang_luong"))
    End Sub

    <Fact>
    Public Sub DetailComputesSalaryFromBaseAndCoefficientAndRefusesAnUnknownEmployee()
        Seed()
        Line("TV", 3, "NV02", 1000000D, 1D)
        Using f As New SalaryDetailForm(), boxes As New MessageBoxes()
            f.Show()
            f.CtuUnitCombo.EditValue = "NV09"
            PressKey(f.CtuUnitCombo, Keys.Enter)
            f.OkButton.PerformClick()
            Assert.Single(boxes.Texts)
            f.CtuUnitCombo.EditValue = "NV02"
            PressKey(f.CtuUnitCombo, Keys.Enter)
            Assert.Equal("Trần Bình", f.NameLabel.Text)
            f.SalaryCtuEditor.Text = "5000000" : f.txt_hsqd.Text = "1.5"
            Assert.Equal(7500000D, CDec(f.SalaryEditor.Value))
            f.OkButton.PerformClick()
        End Using
        Assert.Equal(7500000D, CDec(TestDatabase.Scalar("SELECT Luong FROM Bang_luong WHERE Ma_nv = 'NV02' AND Thang = 3")))
        Assert.Equal(1, TestDatabase.Scalar("SELECT COUNT(*) FROM Bang_luong"))
    End Sub

    <Fact>
    Public Sub PrintWritesTheMonthsPayrollOfTheTypeAndRefusesAnEmptyMonth()
        Seed()
        NewExcelFolder()
        Line("TV", 3, "NV01", 4000000D, 1D) : Line("VP", 3, "NV03", 9000000D, 1D) : Line("TV", 2, "NV02", 3000000D, 1D)
        Using f As New SalaryPrintForm(), boxes As New MessageBoxes()
            f.Show()
            f.OkButton.PerformClick()
            Dim text = Book("Bang_luong_TV_2026_3")
            Assert.Contains("Nguyễn An", text)
            Assert.DoesNotContain("Lê Chi", text) : Assert.DoesNotContain("Trần Bình", text)
            f.MonthCombo.Value = 4
            f.OkButton.PerformClick()
            Assert.Single(boxes.Texts)
            Assert.False(IO.File.Exists(IO.Path.Combine(Global.App.ExcelFolder, "Bang_luong_TV_2026_4.xls")))
        End Using
    End Sub

    <Fact>
    Public Sub MonthlyOfficePayrollTakesTheOfficeLines()
        Seed()
        NewExcelFolder()
        Line("TV", 3, "NV01", 4000000D, 1D) : Line("VP", 3, "NV03", 9000000D, 1D)
        Using f As New PayrollMonthForm()
            f.Show()
            f.PrintDateEditor.Value = #3/31/2026#
            f.OkButton.PerformClick()
        End Using
        Dim text = Book("Bang_luong_VP_2026_3")
        Assert.StartsWith("Ngày in 31/03/2026|", text)
        Assert.Contains("Lê Chi", text) : Assert.DoesNotContain("Nguyễn An", text)
    End Sub

    <Fact>
    Public Sub MonthlyPayrollTakesTheLinesOfTheTypePickedByKeys()
        Seed()
        NewExcelFolder()
        Line("TV", 3, "NV01", 4000000D, 1D) : Line("VP", 3, "NV03", 9000000D, 1D)
        Using f As New PayrollMonthForm(), boxes As New MessageBoxes()
            f.Show()
            f.PayrollTypeCombo.SelectedIndex = 0
            ' The Enter that picks it from the list reaches Mono's text box of the combo, which drops the index.
            Raise(CType(GetType(ComboBox).GetField("textbox_ctrl", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f.PayrollTypeCombo), Control), "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
            f.OkButton.PerformClick()
        End Using
        Assert.Contains("Nguyễn An", Book("Bang_luong_TV_2026_3"))
    End Sub

    <Fact>
    Public Sub DepartmentPayrollTakesTheSelectedDepartmentsAndRefusesNone()
        Seed()
        NewExcelFolder()
        Line("TV", 3, "NV01", 4000000D, 1D) : Line("TV", 3, "NV03", 5000000D, 1D)
        Using f As New DepartmentSelectionForm(), boxes As New MessageBoxes()
            f.Show()
            f.SourceGridView.ClearSelection()
            f.CmdOK.PerformClick()
            Assert.Single(boxes.Texts)
            f.SourceGridView.FocusedRowHandle = 1
            f.SourceGrid.Rows(1).Selected = True
            f.CmdOK.PerformClick()
        End Using
        Dim text = Book("Bang_luong_TV_2026_3")
        Assert.Contains("Lê Chi", text) : Assert.DoesNotContain("Nguyễn An", text)
    End Sub

    <Fact>
    Public Sub RangeSummaryAddsEachEmployeesMonths()
        Seed()
        NewExcelFolder()
        Line("TV", 1, "NV01", 1000000D, 1D) : Line("TV", 2, "NV01", 2000000D, 1D) : Line("TV", 3, "NV01", 4000000D, 1D) : Line("TV", 2, "NV02", 500000D, 1D)
        Using f As New PayrollRangeForm()
            f.Show()
            f.StartMonthCombo.Value = 2 : f.EndMonthCombo.Value = 3 : f.PrintOptionGroup.SelectedIndex = 1 : f.PrintDateEditor.Value = #3/31/2026#
            f.OkButton.PerformClick()
        End Using
        Assert.Equal("Ngày in 31/03/2026|Ma_nv|Ho_va_Ten|Ma_bp|Luong|NV01|Nguyễn An|BP1|6000000.00|NV02|Trần Bình|BP1|500000.00", Book("Bang_luong_TV_2026_2_3_TH"))
    End Sub

    <Fact>
    Public Sub SourcePayrollSumsEachSelectedDatabase()
        Dim other = Seed()
        Line("VP", 3, "NV03", 9000000D, 1D)
        Dim main = Seed()
        NewExcelFolder()
        Line("VP", 3, "NV01", 1000000D, 1D) : Line("VP", 3, "NV02", 2000000D, 1D)
        Using f As New SourceSelectionForm3()
            f.Show()
            For i = 0 To f.SourceGrid.Rows.Count - 1
                f.SourceGrid.Rows(i).Selected = {main, other}.Contains(CStr(f.SourceGridView.GetRowCellValue(i, "name")))
            Next
            f.NameCombo.Value = 1
            f.OkButton.PerformClick()
        End Using
        Dim text = Book("Bang_luong_VP_2026_3_TH")
        Assert.Contains(main & "|2|3000000", text) : Assert.Contains(other & "|1|9000000", text)
    End Sub

    <Fact>
    Public Sub CopyTakesTheBaseSalaryToAnotherMonthAndRefusesTheSameMonth()
        Seed()
        Line("TV", 2, "NV01", 1000000D, 2D) : Line("TV", 3, "NV02", 7000000D, 1D)
        Using f As New MonthCopyForm(), boxes As New MessageBoxes()
            f.Show()
            f.FromMonthBox.EditValue = 2 : f.ToMonthBox.EditValue = 2
            f.OkButton.PerformClick()
            Assert.Single(boxes.Texts)
            f.ToMonthBox.EditValue = 3 : f.CopyOptions.SelectedIndex = 1
            f.OkButton.PerformClick()
        End Using
        Dim t = TestDatabase.Table("SELECT Ma_nv, He_so, Luong FROM Bang_luong WHERE Thang = 3")
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal({"NV01", "1", "1000000"}, {CStr(t.Rows(0)(0)), CDec(t.Rows(0)(1)).ToString("0"), CDec(t.Rows(0)(2)).ToString("0")})
    End Sub
End Class
