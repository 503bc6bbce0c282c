Imports App

Public Class MonthlyLedgerFormTests
    <Fact>
    Public Sub AMonthGivesItsFirstAndLastDay()
        TestDatabase.Create()
        Using f As New MonthlyLedgerForm()
            f.Show()
            Assert.Equal(Today.Year & "02", f.MonthCombo.Properties.Items(1).ToString())
            f.MonthCombo.SelectedIndex = 1
            Assert.Equal(New Date(Today.Year, 2, 1), CDate(f.FromDateEdit.Text))
            Assert.Equal(New Date(Today.Year, 3, 1).AddDays(-1), CDate(f.ToDateEdit.Text))
        End Using
    End Sub

    <Fact>
    Public Sub ProcessingRecountsTheBranchsPostingsFromItsTransfersOfThePeriod()
        TestDatabase.Create()
        Dim first As New Date(Today.Year, Today.Month, 1)
        TestDatabase.Exec("INSERT INTO CT7180 (Ma_Nx, Ma_tk, Dk7180_154, Ns7180_154, Xs7180_154) VALUES ('CN1', '152', 100, 5, 5)")
        TestDatabase.Exec("INSERT INTO CT7180 (Ma_Nx, Ma_tk, Dk7180_154, Ns7180_154, Xs7180_154) VALUES ('CN2', '152', 100, 5, 5)")
        TestDatabase.Exec("INSERT INTO CTKC7180 (Ma_nx, Ngay, So_tien) VALUES ('CN1', @p0, 40), ('CN1', @p1, -15), ('CN1', @p2, 99)", first, first.AddDays(2), first.AddMonths(-1))
        gbChiNhanh = "CN1"
        Try
            Using f As New MonthlyLedgerForm()
                f.Show()
                f.AccountCodeEdit.Text = "152"
                f.ProcessButton.PerformClick()
            End Using
        Finally
            gbChiNhanh = ""
        End Try
        Dim t = TestDatabase.Table("SELECT Ma_Nx, Ns7180_154, Xs7180_154, CuoiK7180_154, Dk7180_154 FROM CT7180 ORDER BY Ma_Nx")
        Assert.Equal({"CN1", "40", "15", "25"}, {CStr(t.Rows(0)(0)), CDec(t.Rows(0)(1)).ToString("0"), CDec(t.Rows(0)(2)).ToString("0"), CDec(t.Rows(0)(3)).ToString("0")})
        Assert.Equal({100D, 5D}, {CDec(t.Rows(1)("Dk7180_154")), CDec(t.Rows(1)("Ns7180_154"))})
    End Sub

    <Fact>
    Public Sub AccountsArePickedFromTheirGroupsOrAllTaken()
        TestDatabase.Create()
        For Each tk In {"152", "1521", "331"}
            TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES (@p0, @p0)", tk)
        Next
        Using f As New MonthlyLedgerForm()
            f.Show()
            Dim listed As String() = Nothing
            WhenShown(Of f_ChonTK)(Sub(d)
                                       listed = d.AccountList.Items.Cast(Of Object)().Select(Function(x) x.ToString()).ToArray()
                                       d.AccountList.SetItemChecked(1, True)
                                       d.OkButton.PerformClick()
                                   End Sub)
            f.PickAccountButton.PerformClick()
            Assert.Equal({"152", "1521"}, listed)
            Assert.Equal("1521", f.AccountCodeEdit.Text)
            f.PickAllAccountsButton.PerformClick()
            Assert.Equal("152,1521,331", f.AccountCodeEdit.Text)
        End Using
    End Sub
End Class
