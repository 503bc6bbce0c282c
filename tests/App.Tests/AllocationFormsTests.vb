Imports App

''' <summary>The cost allocation forms, on March 2026: materials issued to costing objects CT1 (600,000) and CT2 (400,000), wages (622, 500,000) and overheads (6271, 300,000) without an object.</summary>
Public Class AllocationFormsTests
    Private Shared Sub Seed(Optional ByVal material As Boolean = True)
        TestDatabase.Create("pb")
        G.Von_bang_ngay = #3/31/2026#
        TestDatabase.Exec("INSERT INTO Dm_dtgt (Ma_dtgt, Ten_dtgt, Tk) VALUES ('CT1', N'Công trình 1', '154'), ('CT2', N'Công trình 2', '154')")
        If material Then
            Line(#3/5/2026#, "621", "152", 600000, "CT1")
            Line(#3/6/2026#, "621", "152", 400000, "CT2")
        End If
        Line(#3/25/2026#, "622", "334", 500000, Nothing)
        Line(#3/28/2026#, "6271", "214", 300000, Nothing)
    End Sub

    Private Shared Sub Line(ngay As Date, tkNo As String, tkCo As String, amount As Decimal, dtgt As String)
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, so_tien, ma_dtgt) VALUES ('PX', 'PX1', @p0, @p1, @p2, @p3, @p4)", ngay, tkNo, tkCo, amount, dtgt)
    End Sub

    ''' <summary>The messages of the last Run.</summary>
    Private Shared Refusals As List(Of String)

    ''' <summary>Shows the form as the menu does, sets its fields (field, value, ...; a button and anything to click it), clicks the button and gives the allocation lines written (credit account, object, amount).</summary>
    Private Shared Function Run(f As Form, button As Button, ParamArray sets() As Object) As String()
        Using boxes As New MessageBoxes(), shown = f
            f.Show()
            For i = 0 To sets.Length - 1 Step 2
                Dim c = sets(i), v = sets(i + 1)
                If TypeOf c Is Button Then
                    c.PerformClick()
                ElseIf TypeOf c Is CheckBox Then
                    c.Checked = v
                ElseIf TypeOf v Is Integer Then
                    c.SelectedIndex = v
                Else
                    c.Text = v
                End If
            Next
            button.PerformClick()
            Refusals = boxes.Texts
        End Using
        Return Lines()
    End Function

    ''' <summary>The allocation lines in the database: debit/credit account, object, amount.</summary>
    Private Shared Function Lines() As String()
        Return TestDatabase.Table("SELECT tk_no, tk_co, ma_dtgt, so_tien FROM Ct WHERE ma_ct = 'PB' ORDER BY tk_co, ma_dtgt").Rows.Cast(Of DataRow)().
            Select(Function(r) String.Format("{0}/{1} {2} {3:0}", r(0), r(1), r(2), r(3))).ToArray()
    End Function

    Private Shared ReadOnly Full As String() = {"154/621 CT1 600000", "154/621 CT2 400000", "154/622 CT1 300000", "154/622 CT2 200000", "154/6271 CT1 180000", "154/6271 CT2 120000"}

    <Fact>
    Public Sub ProductionCostsGoToTheObjectsBy621()
        Seed()
        Dim f As New AllocationProcessForm()
        Dim t = Run(f, f.ProcessButton, f.MonthEdit, 2, f.AllocationMode622, 1, f.AllocationMode627, 1)
        Assert.Equal({"154/621 CT1 600000", "154/621 CT2 400000", "154/622 CT1 300000", "154/622 CT2 200000", "154/6271 CT1 180000", "154/6271 CT2 120000"}, t)
        Dim f2 As New AllocationProcessForm()
        Assert.Equal(t, Run(f2, f2.ProcessButton, f2.MonthEdit, 2, f2.AllocationMode622, 1, f2.AllocationMode627, 1))
    End Sub

    <Fact>
    Public Sub CostingReadsWhatTheAllocationWrote()
        Seed()
        Dim p As New AllocationProcessForm()
        Run(p, p.ProcessButton, p.MonthEdit, 2, p.AllocationMode622, 1, p.AllocationMode627, 1)
        Using boxes As New MessageBoxes(), f As New DataSummaryForm()
            f.Show()
            Dim t = CType(f.GridNhapDd.DataSource, DataTable)
            Assert.Equal({600000D, 400000D, 300000D, 200000D, 180000D, 120000D}, {"nvl", "nc", "sxc"}.SelectMany(Function(x) t.Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("Cp_" & x)))))
        End Using
        Dim c As New CostSummaryForm()
        Run(c, c.ProcessSummaryButton, c.VoucherCodeLookup, "CT1", c.FromMonthCombo, 2, c.ToMonthCombo, 2)
        Assert.Equal({"600,000", "300,000", "180,000", "1,080,000"}, {c.CumulativeNvlText.Text, c.CumulativeNcText.Text, c.CumulativeSxcText.Text, c.CumulativeTotalText.Text})
    End Sub

    <Fact>
    Public Sub RefusalsComeBeforeAnythingIsDeletedOrSaved()
        Seed()
        TestDatabase.Exec("UPDATE Dm_dtgt SET Ty_le = 50")
        Line(#1/10/2026#, "242", "111", 1200000, Nothing)
        Dim e As New ExpenseAllocationForm(), p As New AllocationProcessForm()
        Run(e, e.SelectAllCostsButton)
        Dim before = Run(p, p.ProcessButton, p.MonthEdit, 2, p.AllocationMode622, 1, p.AllocationMode627, 1)
        Using boxes As New MessageBoxes(), a As New AllocationForm(), x As New ExpenseAllocationForm(), c As New CostAllocationForm3()
            a.Show() : x.Show() : c.Show()
            For Each r As DataRow In CType(a.PnkGrid.DataSource, DataTable).Rows : r("He_so") = 0 : Next
            a.ProcessButton.PerformClick()
            x.ListCostsButton.PerformClick() : x.ProjectMarkCheck.Checked = True
            For Each r As DataRow In CType(x.ProjectGrid.DataSource, DataTable).Rows : r("Chon") = False : Next
            x.SelectAllCostsButton.PerformClick()
            For Each r As DataRow In CType(c.ProjectGrid.DataSource, DataTable).Rows : r("Ty_le") = 0 : Next
            c.ProcessAllocationButton.PerformClick()
            Assert.Equal(3, boxes.Texts.Count)
        End Using
        Assert.Equal(before, Lines())
        Assert.Equal(100D, CDec(TestDatabase.Scalar("SELECT SUM(Ty_le) FROM Dm_dtgt")))
        Dim f As New AllocationForm2()
        Assert.Equal(before, Run(f, f.BtnProcess, f.CboMonth, 2, f.OptAllocation622, 1, f.OptAllocation627, 1, f.ChkQuantityAndRate, True, f.Opt_Xoa_Madtgt, True))
        Assert.Equal({"Chưa có tiêu thức (chi phí NVL trực tiếp 621 hay hệ số) theo đối tượng giá thành để phân bổ TK 622.", "Đã phân bổ: 0 dòng."}, Refusals)
    End Sub

    <Fact>
    Public Sub SecondAllocationKeepsThePrepaidExpensesLines()
        Seed()
        Line(#1/10/2026#, "242", "111", 1200000, Nothing)
        Dim x As New ExpenseAllocationForm()
        Run(x, x.SelectAllCostsButton)
        Dim p As New AllocationProcessForm(), p2 As New AllocationProcessForm()
        Dim first = Run(p, p.ProcessButton, p.MonthEdit, 2, p.AllocationMode622, 1, p.AllocationMode627, 1)
        Assert.Contains("627/242 CT1 72000", first)
        Assert.Equal(first, Run(p2, p2.ProcessButton, p2.MonthEdit, 2, p2.AllocationMode622, 1, p2.AllocationMode627, 1))
    End Sub

    <Fact>
    Public Sub AllocationWithoutDirectMaterialIsRefused()
        Seed(False)
        Dim f As New AllocationProcessForm()
        Assert.Empty(Run(f, f.ProcessButton, f.MonthEdit, 2, f.AllocationMode622, 1, f.AllocationMode627, 2))
        Assert.Contains("622", Refusals(0))
    End Sub

    <Fact>
    Public Sub ByAccountFormCarriesTheDirectCostsAndLeavesTheOthers()
        Seed()
        Dim f As New AllocationForm2()
        Assert.Equal({"154/621 CT1 600000", "154/621 CT2 400000"}, Run(f, f.BtnProcess, f.CboMonth, 2, f.OptAllocation622, 2, f.OptAllocation627, 2))
    End Sub

    <Fact>
    Public Sub TransferBetweenTwoAccountsCarriesTheMonthsBalance()
        Seed()
        Dim f As New AllocationForm7()
        Assert.Equal({"632/6271  300000"}, Run(f, f.ProcessButton, f.MonthComboBox, 2, f.DebitAccountEdit, "632", f.CreditAccountEdit, "627", f.AllocationOptions, 1))
        Dim f8 As New AllocationForm8()
        Assert.Equal({"154/621 CT1 600000", "154/621 CT2 400000", "632/6271  300000"}, Run(f8, f8.Cmd_Xuly, f8.MonthCombo, 2, f8.CreditAccountEdit, "621"))
        Assert.Equal("Đã kết chuyển: 2 dòng", f8.InfoLabel.Text)
    End Sub

    <Fact>
    Public Sub TransferWithoutAnAccountIsRefused()
        Seed()
        Dim f As New AllocationForm8()
        Assert.Empty(Run(f, f.Cmd_Xuly, f.MonthCombo, 2, f.DebitAccountEdit, ""))
        Assert.Contains("tài khoản", Refusals(0))
    End Sub

    <Fact>
    Public Sub DateRangeAndStageFormsAllocateTheirDatesAgain()
        Seed()
        Dim f As New AllocationForm6()
        Assert.Equal(Full.Take(4), Run(f, f.CmdOk, f.FromDateEdit, "01/03/2026", f.ToDateEdit, "26/03/2026"))
        Dim f2 As New DateRangeForm2()
        Assert.Equal(Full, Run(f2, f2.OkButton))
        Dim f3 As New PeriodProcessForm2()
        Assert.Equal(Full, Run(f3, f3.OkButton))
        Dim f4 As New AllocationProcessForm2()
        Assert.Equal(Full, Run(f4, f4.ProcessButton))
    End Sub

    <Fact>
    Public Sub SupplementAddsOnlyWhatIsLeft()
        Seed()
        Dim f As New AllocationForm6()
        Run(f, f.CmdOk, f.FromDateEdit, "01/03/2026", f.ToDateEdit, "26/03/2026")
        Dim d As New SupplementDialog()
        Assert.Equal(Full, Run(d, d.OkButton, d.SupplementTypeGroup, 0))
    End Sub

    <Fact>
    Public Sub PeriodAndStageFormsFollowTheirOptionGroups()
        Seed()
        Dim f As New AllocationForm3()
        Assert.Equal(Full.Take(4), Run(f, f.OkButton, f.Allocation622Option, 1, f.Allocation627Option, 2))
        Dim f5 As New AllocationForm5()
        Assert.Equal(Full.Skip(2), Run(f5, f5.OkButton, f5.RadioGroup1, 2, f5.Allocation622Group, 1, f5.Allocation627Group, 1))
        Dim f4 As New AllocationForm4()
        Assert.Equal(Full.Take(2).Concat(Full.Skip(4)), Run(f4, f4.OkButton, f4.Allocation622Option, 0, f4.Allocation627Option, 1))
    End Sub

    <Fact>
    Public Sub DatesOutOfOrderAreRefused()
        Seed()
        Dim f As New AllocationForm4()
        Assert.Empty(Run(f, f.OkButton, f.FromDateText, "31/03/2026", f.ToDateText, "01/03/2026"))
        Assert.Contains("ngày", Refusals(0))
    End Sub

    <Fact>
    Public Sub ReportShowsCostsAllocatedAndLeft()
        Seed()
        Dim f As New AllocationDialog()
        Assert.Equal(Full.Take(4), Run(f, f.OkButton, f.Allocation622Options, 1, f.Allocation627Options, 2))
        Assert.Equal({"1,000,000", "500,000", "300,000", "1,800,000"}, {f.CostCreditEdit.Text, f.CostLaborEdit.Text, f.CostProductionEdit.Text, f.CostTotalEdit.Text})
        Assert.Equal({"1,000,000", "500,000", "0", "1,500,000"}, {f.ScopeCreditEdit.Text, f.ScopeLaborEdit.Text, f.ScopeProductionEdit.Text, f.ScopeTotalEdit.Text})
        Assert.Equal({"0", "0", "300,000", "300,000"}, {f.VerifyCreditEdit.Text, f.VerifyLaborEdit.Text, f.VerifyProductionEdit.Text, f.VerifyTotalEdit.Text})
    End Sub

    <Fact>
    Public Sub CoefficientsShareTheAccountChosen()
        Seed()
        Dim f As New AllocationForm()
        Using f
            f.Show()
            CType(f.PnkGrid.DataSource, DataTable).Rows(0)("He_so") = 3
            f.PhanBoOption.SelectedIndex = 2
            f.ProcessButton.PerformClick()
            Assert.Equal({225000D, 75000D}, CType(f.CtuPbGrid.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("so_tien"))).ToArray())
        End Using
        Assert.Equal({"154/6271 CT1 225000", "154/6271 CT2 75000"}, Lines())
    End Sub

    <Fact>
    Public Sub SettingsChooseTheCostingAccount()
        Seed()
        Dim e As New AllocationEditForm()
        Run(e, e.BtnSave, e.TxtAccount154, "1541")
        Dim f As New AllocationProcessForm2()
        Assert.Equal(Full.Select(Function(x) x.Replace("154/", "1541/")), Run(f, f.ProcessButton))
        Dim e2 As New AllocationEditForm()
        Run(e2, e2.BtnSave, e2.TxtAccount154, "155", e2.TxtAmount622, "1")
        Assert.Contains("thứ tự", Refusals(0))
        Assert.Equal("1541", CStr(TestDatabase.Scalar("SELECT Gia_Tri FROM HT_ThietLap WHERE Ma_Thiet_Lap = 'Tk_154'")))
    End Sub

    <Fact>
    Public Sub RatesOfTheWorksBecomeTheCoefficients()
        Seed()
        Dim f As New AllocationRateForm()
        Run(f, f.SaveButton, f.ContractLookUp, "CT2", f.RateTextBox, "80", f.Cmd_Tiep, 0, f.ContractLookUp, "CT1", f.RateTextBox, "30", f.Cmd_Tiep, 0)
        Assert.Contains("100%", Refusals(0))
        Dim f2 As New AllocationRateForm()
        Run(f2, f2.SaveButton, f2.CopyButton, 0)
        Assert.Equal({60D, 40D}, TestDatabase.Table("SELECT Ty_le FROM Dm_dtgt ORDER BY Ma_dtgt").Rows.Cast(Of DataRow)().Select(Function(r) CDec(r(0))).ToArray())
        Dim a As New AllocationForm()
        Assert.Equal({"154/6271 CT1 180000", "154/6271 CT2 120000"}, Run(a, a.ProcessButton, a.PhanBoOption, 2))
    End Sub

    <Fact>
    Public Sub NextWithNoWorkChosenIsRefused()
        Seed()
        Dim f As New AllocationRateForm()
        Run(f, f.Cmd_Tiep, f.RateTextBox, "30")
        Assert.Equal({"Chọn công trình và nhập tỷ lệ."}, Refusals)
    End Sub

    <Fact>
    Public Sub ProductRatiosOfTheMonthAreKept()
        Seed()
        TestDatabase.Exec("INSERT INTO dmvt (Ma_vt, Ten_vt, Dvt) VALUES ('TP1', N'Thành phẩm 1', 'cái')")
        Dim f As New ProductRatioForm()
        Run(f, f.SaveButton, f.ProductLookup, "TP1", f.RateEdit, "1.5", f.SaveButton, 0, f.RateEdit, "0.4")
        Assert.Contains("Tỷ lệ", Refusals(0))
        Dim r = TestDatabase.Table("SELECT Thang, Ma_dtpn, Ma_vt, Ty_le FROM Ty_le_ytcp").Rows(0)
        Assert.Equal({"202603", "", "TP1"}, {CStr(r(0)), CStr(r(1)), CStr(r(2))})
        Assert.Equal(0.4D, CDec(r(3)))
    End Sub

    <Fact>
    Public Sub ProductQuantitiesOfTheObjectsAreKept()
        Seed()
        TestDatabase.Exec("INSERT INTO dmvt (Ma_vt, Ten_vt, Dvt) VALUES ('TP1', N'Thành phẩm 1', 'cái')")
        Dim f As New ProductQuantityForm()
        Run(f, f.SaveButton, f.TargetCodeLookUp, "CT1", f.ProductCodeLookUp, "TP1", f.SaveButton, 0, f.QuantityEdit, "10", f.PriceEdit, "5000")
        Assert.Contains("số lượng", Refusals(0))
        Dim r = TestDatabase.Table("SELECT Thang, Giai_doan, Ma_dtgt, Ma_vt, So_luong, Thanh_tien FROM Sl_thanh_pham").Rows(0)
        Assert.Equal({"202603", "1", "CT1", "TP1"}, {CStr(r(0)), CStr(r(1)), CStr(r(2)), CStr(r(3))})
        Assert.Equal({10D, 50000D}, {CDec(r(4)), CDec(r(5))})
    End Sub

    <Fact>
    Public Sub PrepaidExpensesAreSpreadOverTheMonthsLeft()
        Seed()
        Line(#1/10/2026#, "242", "111", 1200000, Nothing)
        Dim f As New ExpenseAllocationForm()
        Assert.Equal({"627/242 CT1 72000", "627/242 CT2 48000"}, Run(f, f.SelectAllCostsButton, f.ListCostsButton, 0))
        Dim f2 As New ExpenseAllocationForm()
        Assert.Equal({"627/242 CT1 50000", "627/242 CT2 50000"}, Run(f2, f2.SelectAllCostsButton, f2.WholeYearCheck, True, f2.AllocationMarkOptions, 1))
    End Sub

    <Fact>
    Public Sub CostAggregationCarriesTheCostsPerObjectOrMerged()
        Seed()
        Dim f As New CostAggregationForm()
        Assert.Equal(Full.Take(2), Run(f, f.Cmd_OK))
        Dim f2 As New CostAggregationForm()
        Assert.Equal({"154/621  1000000", "154/622  500000", "154/6271  300000"}, Run(f2, f2.Cmd_OK, f2.Opt_Gop_MaThanhPham, 1))
    End Sub

    <Fact>
    Public Sub CostAllocationFormFollowsItsOptionGroups()
        Seed()
        Dim f As New CostAllocationForm()
        Assert.Equal(Full, Run(f, f.CmdOK, f.Opt_phanbo_622, 1, f.Opt_phanbo_627, 1))
    End Sub

    <Fact>
    Public Sub ProjectRatesShareTheAccountChosen()
        Seed()
        Using f As New CostAllocationForm3()
            f.Show()
            Dim t = CType(f.ProjectGrid.DataSource, DataTable)
            t.Rows(0)("Ty_le") = 40 : t.Rows(1)("Ty_le") = 60
            f.AllocationOptions.SelectedIndex = 2
            f.ProcessAllocationButton.PerformClick()
        End Using
        Assert.Equal({"154/6271 CT1 120000", "154/6271 CT2 180000"}, Lines())
    End Sub

    <Fact>
    Public Sub CostOfTheWorkAcceptedIsKeptAndLeavesTheWorkInProgress()
        Seed()
        Using boxes As New MessageBoxes(), f As New CostAllocationForm2()
            f.Show()
            f.SaveButton.PerformClick()
            f.VoucherCodeLookUp.EditValue = "CT1" : f.VoucherNumberEdit.Text = "NT01" : f.RawMaterialCostEdit.Text = "450000" : f.LaborCostEdit.Text = "50000"
            f.SaveButton.PerformClick()
            Assert.Equal({"Chưa chọn công trình hoặc số chứng từ."}, boxes.Texts)
            Assert.Equal({"600,000", "150,000", "-50,000"}, {f.CumulativeRawMaterialEdit.Text, f.WipRawMaterialEdit.Text, f.WipLaborEdit.Text})
            Assert.Equal(1, CType(f.CostGridControl.DataSource, DataTable).Rows.Count)
        End Using
        Dim r = TestDatabase.Table("SELECT Thang, Ma_dtgt, Ngay_ct, Cp_nvl, Cp_tong FROM Gt_nghiem_thu").Rows(0)
        Assert.Equal({"202603", "CT1"}, {CStr(r(0)), CStr(r(1))})
        Assert.Equal({#3/31/2026#, 450000D, 500000D}, {CDate(r(2)), CDec(r(3)), CDec(r(4))})
    End Sub

    <Fact>
    Public Sub CostSummaryGivesTheCostsAndTheWorkInProgressLeft()
        Seed()
        TestDatabase.Exec("INSERT INTO Dd_dau_ky (Giai_doan, Ma_dtgt, Dd_nvl, Dd_tong) VALUES ('202603', 'CT1', 100000, 100000)")
        TestDatabase.Exec("INSERT INTO Gt_nghiem_thu (Thang, Ma_dtgt, So_ct, Cp_nvl, Cp_tong) VALUES ('202603', 'CT1', 'NT01', 450000, 450000)")
        Dim f As New CostSummaryForm()
        Run(f, f.ProcessSummaryButton, f.ProcessSummaryButton, 0, f.VoucherCodeLookup, "CT1", f.FromMonthCombo, 2, f.ProcessSummaryButton, 0, f.ToMonthCombo, 2)
        Assert.Equal({"Chưa chọn công trình.", "Từ tháng, đến tháng không hợp lệ."}, Refusals)
        Assert.Equal({"600,000", "0", "600,000", "250,000"}, {f.CumulativeNvlText.Text, f.CumulativeNcText.Text, f.CumulativeTotalText.Text, f.DodangNvlText.Text})
        Dim f2 As New CostSummaryForm()
        Run(f2, f2.InAllButton, f2.ToMonthCombo, 2)
        For Each p In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Text = "Xem trước").ToList()
            p.Close()
        Next
        Dim t = CType(AccountForms.AccLastReport.DataSource, DataTable)
        Assert.Equal({"CT1", "CT2"}, t.Rows.Cast(Of DataRow)().Select(Function(x) CStr(x("CTCP_MACTCP"))))
        Assert.Equal({150000D, 400000D}, t.Rows.Cast(Of DataRow)().Select(Function(x) CDec(x("Dd_Tong"))))
    End Sub

    <Fact>
    Public Sub SettingsChooseTheCostAccountsAndTheirOrder()
        Seed()
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, so_tien) VALUES ('PB', 'PB0326', @p0, '154', '622', 1)", #3/31/2026#)
        Dim e As New AllocationEditForm()
        Run(e, e.BtnSave, e.TxtExpenseAmount, "621;627", e.Txt_Stt_Pb621, "2", e.TxtAmount622, "3", e.TxtAmount627, "1")
        Dim f As New AllocationProcessForm()
        Assert.Equal({"154/621 CT1 600000", "154/621 CT2 400000", "154/622  1", "154/6271 CT1 180000", "154/6271 CT2 120000"}, Run(f, f.ProcessButton, f.MonthEdit, 2, f.AllocationMode622, 1, f.AllocationMode627, 1))
        Assert.Equal("6271", CStr(TestDatabase.Scalar("SELECT tk_co FROM Ct WHERE ma_ct = 'PB' AND so_tien > 1 ORDER BY Id")))
    End Sub

    <Fact>
    Public Sub MergedByAccountAndSplitByQuantitiesTimesRatios()
        Seed()
        TestDatabase.Exec("INSERT INTO Sl_thanh_pham (Thang, Giai_doan, Ma_dtgt, Ma_vt, So_luong) VALUES ('202603', 1, 'CT1', 'TP1', 10), ('202603', 1, 'CT2', 'TP2', 20)")
        TestDatabase.Exec("INSERT INTO Ty_le_ytcp (Thang, Ma_dtpn, Ma_vt, Ty_le) VALUES ('202603', '', 'TP1', 2), ('202603', '', 'TP2', 0.5)")
        Dim f As New AllocationProcessForm()
        Assert.Equal({"154/621  1000000", "154/622 CT1 333333", "154/622 CT2 166667", "154/6271 CT1 200000", "154/6271 CT2 100000"},
                     Run(f, f.ProcessButton, f.MonthEdit, 2, f.AllocationMode622, 1, f.AllocationMode627, 1, f.MergeByAccountCheck, True, f.QuantityRatioCheck, True))
    End Sub

    <Fact>
    Public Sub PerAccountModesCarryOneLinePerAccount()
        Seed()
        Line(#3/7/2026#, "622", "334", 100000, "CT1")
        Dim f As New AllocationForm5()
        Assert.Equal({"154/621  1000000", "154/622  600000", "154/6271  300000"}, Run(f, f.OkButton, f.CostPoolByAccountCheck, True))
        Dim c As New CostAllocationForm()
        Assert.Equal({"154/621  1000000", "154/622 CT1 100000"}, Run(c, c.CmdOK, c.Opt_GopCPNLTheoTK, True))
    End Sub

    <Fact>
    Public Sub DescriptionOptionsOfTheLinesWritten()
        Seed()
        TestDatabase.Exec("UPDATE Ct SET dien_giai = N'Xuất xi măng' WHERE tk_no = '621'")
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, dien_giai, tk_no, tk_co, so_tien, ma_dtgt) VALUES ('PX', 'PX2', @p0, N'Xuất thép', '621', '152', 50000, 'CT1')", #3/8/2026#)
        Dim f As New CostAggregationForm()
        Run(f, f.Cmd_OK, f.Opt_Cot_Diengiai, 1)
        Dim a As New AllocationForm()
        Run(a, a.ProcessButton, a.PhanBoOption, 2, a.LayDienGiaiOption, 1)
        Assert.Equal({"CT1 50000 Xuất thép", "CT1 600000 Xuất xi măng", "CT2 400000 Xuất xi măng", "CT1 150000 ", "CT2 150000 "},
                     TestDatabase.Table("SELECT ma_dtgt, so_tien, dien_giai FROM Ct WHERE ma_ct = 'PB' ORDER BY tk_co, ma_dtgt, so_tien").Rows.Cast(Of DataRow)().Select(Function(r) String.Format("{0} {1:0} {2}", r(0), r(1), r(2))))
    End Sub

    <Fact>
    Public Sub RateButtonTakesEachProjectsShareOf621()
        Seed()
        Dim f As New CostAllocationForm3()
        Run(f, f.SaveToAssetsButton, f.ProcessRateButton, 0)
        Assert.Equal({60D, 40D}, TestDatabase.Table("SELECT Ty_le FROM Dm_dtgt ORDER BY Ma_dtgt").Rows.Cast(Of DataRow)().Select(Function(r) CDec(r(0))).ToArray())
    End Sub

    <Fact>
    Public Sub CostSummaryKeepsToTheAccountAndTheObjectChosen()
        Seed()
        Line(#3/7/2026#, "622", "334", 100000, "CT1")
        Using boxes As New MessageBoxes(), f As New CostSummaryForm()
            f.Show()
            f.opt_In_all_Congtrinh.Checked = True : f.FromMonthCombo.SelectedIndex = 2 : f.ToMonthCombo.SelectedIndex = 2
            f.TknoLookup.EditValue = "621" : f.ProcessSummaryButton.PerformClick()
            Assert.Equal({"1,000,000", "0"}, {f.CumulativeNvlText.Text, f.CumulativeNcText.Text})
            f.MaytcpnoLookup.EditValue = "CT2" : f.ProcessSummaryButton.PerformClick()
            Assert.Equal("400,000", f.CumulativeTotalText.Text)
            f.AllTkOption.Checked = True : f.AllYtcpOption.Checked = True : f.ProcessSummaryButton.PerformClick()
            Assert.Equal("1,100,000", f.CumulativeTotalText.Text)
        End Using
    End Sub
End Class
