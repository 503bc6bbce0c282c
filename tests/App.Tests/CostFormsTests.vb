Imports App
Imports App.Tests.AccountFormsTests

''' <summary>The cost books and costing forms, on the costs of March 2026: materials (621), labour (622) and overheads (627) of two costing objects SP1 and SP2.</summary>
Public Class CostFormsTests
    Private Shared Sub Seed()
        TestDatabase.Create("cost")
        G.Von_bang_ngay = #3/31/2026#
        For Each a In {"152", "154", "334", "621", "622", "627", "6271"}
            TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES (@p0, @p0)", a)
        Next
        TestDatabase.Exec("INSERT INTO Dm_dtgt (Ma_dtgt, Ten_dtgt, Tk) VALUES ('SP1', N'Bàn', '154'), ('SP2', N'Ghế', '154')")
        Line("PX01", #2/20/2026#, "621", "152", 500000, "SP1", "VV1")
        Line("PX02", #3/3/2026#, "621", "152", 1000000, "SP1", "VV1")
        Line("PX03", #3/4/2026#, "621", "152", 3000000, "SP2", "VV2")
        Line("BL01", #3/31/2026#, "622", "334", 600000, "SP1", "VV1")
        Line("PC01", #3/15/2026#, "6271", "152", 200000, Nothing, Nothing)
    End Sub

    Private Shared Sub Line(soCt As String, ngay As Date, tkNo As String, tkCo As String, amount As Decimal, dtgt As String, vv As String)
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, dien_giai, tk_no, tk_co, so_tien, ma_dtgt, ma_vv) VALUES (LEFT(@p0, 2), @p0, @p1, @p0, @p2, @p3, @p4, @p5, @p6)",
                          soCt, ngay, tkNo, tkCo, amount, dtgt, vv)
    End Sub

    ''' <summary>The messages of the last Run.</summary>
    ''' <summary>Seeds, shows the form as the menu does, sets its fields (field, value, ...), clicks the button and gives the rows of the report shown (Nothing for none).</summary>
    Private Shared Function Run(f As Form, button As Button, ParamArray sets() As Object) As DataTable
        Seed()
        Return RunReport(f, button, sets)
    End Function

    <Fact>
    Public Sub CostBookByAccountListGoesAccountByAccountForTheObject()
        Dim f As New VoucherPrintForm7()
        Dim t = Run(f, f.PrintButton, f.AccountListEdit, "621,622", f.MachineLookUp, "SP1", f.PrintTemplateGroup, 1)
        Assert.Equal({"621", "622", ""}, Col(t, "Ma"))
        Assert.Equal({500000D, 0D, 500000D}, Amounts(t, "Dn_dau"))
        Assert.Equal({1000000D, 600000D, 1600000D}, Amounts(t, "Ps_no"))
    End Sub

    <Fact>
    Public Sub CostBookByAccountTakesItsSubAccountsWithTheOpeningBalance()
        Dim f As New VoucherPrintForm4()
        Dim t = Run(f, f.RunButton, f.MatkLookUp, "627")
        Assert.Equal({"Số dư đầu kỳ", "PC01", "Cộng phát sinh"}, Col(t, "dien_giai"))
        Assert.Equal({0D, 200000D, 200000D}, Amounts(t, "Du"))
    End Sub

    <Fact>
    Public Sub CostBookWithoutAnAccountIsRefused()
        Dim f As New VoucherPrintForm7()
        Assert.Null(Run(f, f.PrintButton, f.AccountListEdit, ""))
        Assert.Equal({"Chưa chọn tài khoản"}, Refusals)
    End Sub

    <Fact>
    Public Sub CostBookByTemplateSumsEachCostingObject()
        Dim f As New VoucherPrintForm5()
        Dim t = Run(f, f.PrintButton, f.txt_Matk, "621", f.TemplateOptions, 1, f.SingleOrMultiOptions, 1)
        Assert.Equal({"SP1", "SP2", ""}, Col(t, "Ma"))
        Assert.Equal({1000000D, 3000000D, 4000000D}, Amounts(t, "Ps_no"))
    End Sub

    <Fact>
    Public Sub CostBookByTemplateForOneObjectNeedsTheObject()
        Dim f As New VoucherPrintForm5()
        Assert.Null(Run(f, f.PrintButton, f.txt_Matk, "621"))
        Assert.Equal({"Chưa chọn đối tượng tập hợp chi phí"}, Refusals)
    End Sub

    <Fact>
    Public Sub ProjectCostingListSumsEachProjectsCostsOfTheYear()
        Seed()
        Using f As New KtgtctListForm()
            f.Show()
            Dim t = CType(f.Grid_Ktgtct.DataSource, DataTable)
            Assert.Equal({"VV1", "VV2"}, Col(t, "ma_vv"))
            Assert.Equal({1500000D, 3000000D}, Amounts(t, "Cp_nvl"))
            Assert.Equal({2100000D, 3000000D}, Amounts(t, "Tong"))
        End Using
    End Sub

    <Fact>
    Public Sub OpeningWorkInProgressIsKeptByObjectAndStage()
        Seed()
        Using boxes As New MessageBoxes(), f As New DebtEntryForm()
            f.Show()
            f.TargetLookUp.EditValue = "SP1" : f.StageLookUp.EditValue = "202603"
            f.DdDnNlEdit.Text = "100000" : f.DdDnNcEdit.Text = "20000" : f.DdDnSxcEdit.Text = "5000"
            f.CmdSave.PerformClick()
            f.DdDnNlEdit.Text = "150000"
            f.CmdSave.PerformClick()
            f.CmdNextDt.PerformClick()
            f.CmdSave.PerformClick()
            Assert.Equal({"Chưa chọn đối tượng hoặc giai đoạn"}, boxes.Texts)
            Assert.Equal(1, CType(f.DebtGrid.DataSource, DataTable).Rows.Count)
        End Using
        Dim t = TestDatabase.Table("SELECT Giai_doan, Ma_dtgt, Dd_nvl, Dd_tong FROM Dd_dau_ky")
        Assert.Equal({"202603", "SP1"}, {t.Rows(0)(0), t.Rows(0)(1)})
        Assert.Equal({150000D, 175000D}, {CDec(t.Rows(0)(2)), CDec(t.Rows(0)(3))})
    End Sub

    <Fact>
    Public Sub CostReportSumsEachObjectsCostsByElement()
        Dim f As New ExpenseReportDialog()
        Dim t = Run(f, f.OkButton)
        Assert.Equal({"", "SP1", "SP2", ""}, Col(t, "Ma"))
        Assert.Equal({0D, 600000D, 0D, 600000D}, Amounts(t, "Cp_nc"))
        Assert.Equal({200000D, 1600000D, 3000000D, 4800000D}, Amounts(t, "Tong"))
    End Sub

    <Fact>
    Public Sub CostListByPeriodGoesMonthByMonth()
        Dim f As New ReportPrintForm8()
        Dim t = Run(f, f.PrintButton, f.FromDateEdit, "01/02/2026")
        Assert.Equal({"202602", "202603", ""}, Col(t, "Ma"))
        Assert.Equal({500000D, 4800000D, 5300000D}, Amounts(t, "Tong"))
    End Sub

    <Fact>
    Public Sub CostListInDetailCanKeepToCostsWithoutAnObject()
        Dim f As New ReportPrintForm8()
        Dim t = Run(f, f.PrintButton, f.PrintTypeOption, 1, f.AllItemsOption, 1)
        Assert.Equal({"PC01", ""}, Col(t, "so_ct"))
        Assert.Equal({200000D, 200000D}, Amounts(t, "so_tien"))
    End Sub

    ''' <summary>Shows the closing work in progress form on the costs, SP1's opening materials and SP2's half finished; gives the messages.</summary>
    Private Shared Function ClosingWip(act As Action(Of DataSummaryForm)) As List(Of String)
        Seed()
        TestDatabase.Exec("INSERT INTO Dd_dau_ky (Giai_doan, Ma_dtgt, Dd_nvl, Dd_tong) VALUES ('202603', 'SP1', 100000, 100000)")
        Line("NK01", #3/31/2026#, "155", "154", 1500000, "SP2", Nothing)
        Using boxes As New MessageBoxes(), f As New DataSummaryForm()
            f.Show()
            act(f)
            f.CmdTinhDdck.PerformClick()
            Return boxes.Texts
        End Using
    End Function

    <Fact>
    Public Sub ClosingWorkInProgressKeepsWhatIsNotFinishedAsNextStagesOpening()
        Assert.Empty(ClosingWip(Sub(f) f.CmdXlDdTudong.PerformClick()))
        Dim t = TestDatabase.Table("SELECT Ma_dtgt, Dd_nvl, Dd_nc, Dd_tong FROM Dd_dau_ky WHERE Giai_doan = '202604' ORDER BY Ma_dtgt")
        Assert.Equal({"SP1", "SP2"}, Col(t, "Ma_dtgt"))
        Assert.Equal({1100000D, 1500000D}, Amounts(t, "Dd_nvl"))
        Assert.Equal({1700000D, 1500000D}, Amounts(t, "Dd_tong"))
    End Sub

    <Fact>
    Public Sub ClosingWorkInProgressAboveTheCostsIsRefused()
        Assert.Equal({"Dở dang cuối kỳ lớn hơn chi phí của đối tượng SP2"}, ClosingWip(Sub(f) CType(f.GridNhapDd.DataSource, DataTable).Rows(1)("Ck_nvl") = 3000001))
        Assert.Equal(0, TestDatabase.Table("SELECT * FROM Dd_dau_ky WHERE Giai_doan = '202604'").Rows.Count)
    End Sub

    <Fact>
    Public Sub WipCostingPricesTheIssuesAtThePeriodsAverage()
        Seed()
        Dim stock = Sub(so As String, d As Date, no As String, co As String, q As Integer, v As Integer) TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, ma_vt, so_luong, so_tien) VALUES ('VT', @p0, @p1, @p2, @p3, 'VT1', @p4, @p5)", so, d, no, co, q, v)
        stock("NK01", #2/10/2026#, "152", "331", 10, 1000000) : stock("NK02", #3/5/2026#, "152", "331", 10, 1400000) : stock("PX09", #3/20/2026#, "621", "152", 5, 0)
        Using f As New WipCostProcessForm()
            f.Show()
            f.SelectAccount152Button.PerformClick()
            f.ProcessButton.PerformClick()
        End Using
        Assert.Equal(600000D, CDec(TestDatabase.Scalar("SELECT so_tien FROM Ct WHERE so_ct = 'PX09'")))
    End Sub

    <Fact>
    Public Sub AccessFileIsOpenedAsTheDatabaseFileChosen()
        TestDatabase.Create("acc")
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "acc" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".accdb")
        TestDatabase.Exec("BACKUP DATABASE [" & ConnectionStrings.DatabaseName & "] TO DISK = @p0", file)
        For Each name In {file, file.Replace(".accdb", "x.accdb")}
            Using boxes As New MessageBoxes(), f As New VoucherPrintForm3()
                f.Show()
                f.AccessFileEdit.Text = name
                f.PrintButton.PerformClick()
                Assert.StartsWith(If(name = file, "Sao du lieu mau", "Bạn không kết nối"), boxes.Texts.Single())
            End Using
        Next
    End Sub
End Class
