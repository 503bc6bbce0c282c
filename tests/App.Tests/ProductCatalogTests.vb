Imports App

''' <summary>The item catalogs: materials and goods, unit conversions, material norms, cost factor ratios, price groups, warranties, deductions.</summary>
Public Class ProductCatalogTests
    Private Shared Sub Seed()
        TestDatabase.Create("prod")
        G.Von_bang_ngay = #3/31/2026#
        TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES ('152', N'Nguyên liệu'), ('511', N'Doanh thu'), ('521', N'Giảm trừ doanh thu'), ('5211', N'Chiết khấu thương mại')")
        TestDatabase.Exec("INSERT INTO dmnhomvt (Ma_nhom, Ten_nhom) VALUES ('N1', N'Thép')")
        TestDatabase.Exec("INSERT INTO dmvt (Ma_vt, Ten_vt, Dvt) VALUES ('VT0001', N'Thép tấm', 'kg'), ('TP01', N'Khung', N'cái'), ('TH01', N'Thùng', N'thùng')")
        TestDatabase.Exec("INSERT INTO timnguyenlieu (Ma_vt, ten_nguyenlieu, dvt) VALUES ('NL01', N'Sơn', N'lít')")
        TestDatabase.Exec("INSERT INTO dmdtpn (Ma_dtpn, Ten_dtpn) VALUES ('KH01', N'Công ty A')")
    End Sub

    Private Shared Function Rows(grid As DevExpress.XtraGrid.GridControl, column As String) As String()
        Return CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) Convert.ToString(r(column))).ToArray()
    End Function

    <Fact>
    Public Sub ItemGetsTheNextFreeCodeAndItsAttributesAndAnEmptyNameIsRefused()
        Seed()
        Using f As New ProductEditForm(), boxes As New MessageBoxes()
            f.Show()
            f.TxtMadm.Text = "VT"
            f.CmdAuto.PerformClick()
            Assert.Equal("VT0002", f.TxtMadm.Text)
            f.CmdCapNhat.PerformClick()
            Assert.Single(boxes.Texts)
            f.TxtTendm.Text = "Thép cuộn" : f.TxtDonVi.Text = "kg" : f.TxtMaNhom.Text = "N1" : f.TxtTaiKhoan.Text = "152"
            Raise(f.TxtMaNhom, "OnLeave", EventArgs.Empty)
            Assert.Equal("Thép", f.TxtTenNhom.Text)
            f.TxtDgban.Text = "15000" : f.TxtHanSuDung.Value = #12/31/2027#
            f.CmdCapNhat.PerformClick()
            f.TxtMadm.Text = "VT0002"
            Raise(f.TxtMadm, "OnLeave", EventArgs.Empty)
            Assert.Equal("Thép cuộn", f.TxtTendm.Text)
        End Using
        Dim r = TestDatabase.Table("SELECT Ten_vt, Ma_nhom, Tk, Gia_ban, Han_sd FROM dmvt WHERE Ma_vt = 'VT0002'").Rows(0)
        Assert.Equal({"Thép cuộn", "N1", "152", 15000D, #12/31/2027#}, {r(0), r(1), r(2), r(3), r(4)})
    End Sub

    <Fact>
    Public Sub UnitConversionIsWrittenForTheParentAndChildAndTheSameItemTwiceIsRefused()
        Seed()
        Using f As New ProductUnitForm(), boxes As New MessageBoxes()
            f.Show()
            f.ParentCodeLookUp.EditValue = "TH01"
            PressKey(f.ParentCodeLookUp, Keys.Enter)
            Assert.Equal("thùng", f.ParentUnitCodeLabel.Text)
            f.ChildCodeLookUp.EditValue = "TH01" : f.txt_dinhmuc_1_sp.Text = "24"
            f.SaveButton.PerformClick()
            Assert.Single(boxes.Texts)
            f.ChildCodeLookUp.EditValue = "TP01"
            f.SaveButton.PerformClick()
            Assert.Equal({"TH01"}, Rows(f.UnitGrid, "Ma_vt_me"))
        End Using
        Assert.Equal(24D, CDec(TestDatabase.Scalar("SELECT He_so FROM Quy_doi_dvt WHERE Ma_vt_me = 'TH01' AND Ma_vt_con = 'TP01'")))
    End Sub

    <Fact>
    Public Sub MaterialNormIsWrittenForTheMonthAndShownForTheProduct()
        Seed()
        Using f As New MaterialNormForm(), boxes As New MessageBoxes()
            f.Show()
            Raise(f.MonthCombo, "OnEnter", EventArgs.Empty)
            Assert.Equal("202603", f.MonthCombo.Text)
            f.ProductCodeLookup.EditValue = "TP01"
            Assert.Equal("Khung", f.ProductNameLookup.Text)
            f.MaterialCodeLookup.EditValue = "NL01" : f.NormPerUnitEdit.Text = "0.25"
            f.SaveButton.PerformClick()
            Assert.Equal({"NL01"}, Rows(f.NormGrid, "ma_nl"))
            f.MaterialCodeLookup.EditValue = "XX"
            f.SaveButton.PerformClick()
            Assert.Single(boxes.Texts)
        End Using
        Assert.Equal(0.25D, CDec(TestDatabase.Scalar("SELECT dinhmuc_1_sp FROM ktmuahangck WHERE giaidoan = '202603' AND ma_tp = 'TP01' AND ma_nl = 'NL01'")))
    End Sub

    <Fact>
    Public Sub CostFactorRatioIsWrittenFromItsPercentageAndARatioOverOneIsRefused()
        Seed()
        Using f As New DebtRatioForm(), boxes As New MessageBoxes()
            f.Show()
            Assert.Equal("202603", f.MonthBox.Text)
            f.SupplierLookup.EditValue = "KH01" : f.MachineLookup.EditValue = "TP01"
            f.RatioPercentBox.Text = "150"
            PressKey(f.RatioPercentBox, Keys.Enter)
            f.SaveButton.PerformClick()
            Assert.Single(boxes.Texts)
            f.RatioPercentBox.Text = "40"
            PressKey(f.RatioPercentBox, Keys.Enter)
            f.SaveButton.PerformClick()
            Assert.Equal({"TP01"}, Rows(f.ItemGrid, "Ma_vt"))
        End Using
        Assert.Equal(0.4D, CDec(TestDatabase.Scalar("SELECT Ty_le FROM Ty_le_ytcp WHERE Thang = '202603' AND Ma_dtpn = 'KH01' AND Ma_vt = 'TP01'")))
    End Sub

    <Fact>
    Public Sub PriceGroupIsSavedAndCopiedToANewGroupButNotOverAGroupThatHasPrices()
        Seed()
        Using f As New ContractGroupForm(), boxes As New MessageBoxes()
            f.Show()
            f.GroupCodeLookUp.EditValue = "G1" : f.ItemCodeLookUp.EditValue = "TP01" : f.Price1Edit.Text = "100000" : f.Price2Edit.Text = "95000"
            f.SaveButton.PerformClick()
            f.GroupCodeLookUp.EditValue = "G2"
            f.CopyGroupButton.PerformClick()
            Assert.Equal({"G1", "G2"}, Rows(f.GroupGrid, "Ma_nhom"))
            f.GroupGridView.FocusedRowHandle = 0
            f.GroupCodeLookUp.EditValue = "G2"
            f.CopyGroupButton.PerformClick()
            Assert.Single(boxes.Texts)
        End Using
        Assert.Equal(95000D, CDec(TestDatabase.Scalar("SELECT Gia2 FROM Nhom_dg WHERE Ma_nhom = 'G2' AND Ma_vt = 'TP01'")))
    End Sub

    <Fact>
    Public Sub WarrantyIsWrittenByImeiAndTheImeiTypedAgainShowsItStillHolds()
        Seed()
        Using f As New WarrantyEntryForm(), boxes As New MessageBoxes()
            f.Show()
            f.CatalogCodeLookup.EditValue = "TP01"
            f.SaveButton.PerformClick()
            Assert.Single(boxes.Texts)
            f.ImeiEdit.Text = "35000001" : f.InvoiceNumberEdit.Text = "0001" : f.ExportDateEdit.Text = "10/03/2026"
            Assert.Equal("10/03/2027", f.WarrantyExpiryEdit.Text)
            f.SaveButton.PerformClick()
            Assert.Equal({"35000001"}, Rows(f.WarrantyGrid, "Imei"))
            f.ImeiEdit.Text = "35000001"
            Assert.Equal("0001", f.InvoiceNumberEdit.Text)
            Assert.StartsWith("Còn bảo hành", f.QuantityLabel.Text)
        End Using
        Assert.Equal(#3/10/2027#, TestDatabase.Scalar("SELECT Han_bh FROM Bao_hanh WHERE Imei = '35000001' AND Ma_vt = 'TP01'"))
    End Sub

    <Fact>
    Public Sub WarrantyDeletesItsLastRow()
        Seed()
        TestDatabase.Exec("INSERT INTO Bao_hanh (Imei, Ma_vt, Ngay_nhap) VALUES ('1', 'TP01', '2026-03-02'), ('2', 'TP01', '2026-03-01')")
        Using f As New WarrantyEntryForm(), boxes As New MessageBoxes()
            f.Show()
            f.WarrantyGridView.FocusedRowHandle = 1
            PressKey(f.WarrantyGrid, Keys.Delete)
            Assert.Equal({"1"}, Rows(f.WarrantyGrid, "Imei"))
        End Using
    End Sub

    <Fact>
    Public Sub DeductionsAreSavedAsTheUnitsSettingsAndAnUnknownAccountIsRefused()
        Seed()
        TestDatabase.Exec("INSERT INTO Khoan_muc_cp (Ma_kmcp, Ten_kmcp) VALUES ('CP01', N'Điện'), ('CP02', N'Nước')")
        Using f As New DeductionSelectionForm(), boxes As New MessageBoxes()
            f.Show()
            f.ButtonLoadCostDeductions.PerformClick()
            f.ButtonLoadRevenueDeductions.PerformClick()
            Assert.Equal("2 khoản mục", f.LabelCostAmount.Text)
            f.TextCostAccountDeduction.Text = "999"
            f.ButtonSave.PerformClick()
            Assert.Single(boxes.Texts)
            f.TextCostAccountDeduction.Text = "152" : f.CheckCompanyCost.Checked = True
            f.ButtonSave.PerformClick()
        End Using
        Assert.Equal("CP01,CP02|521,5211|152|1", String.Join("|", TestDatabase.Table("SELECT Gia_Tri FROM HT_ThietLap WHERE Ma_Thiet_Lap IN ('GIAM_TRU_CHI_PHI', 'GIAM_TRU_DOANH_THU', 'GIAM_TRU_TK_CHI_PHI', 'GIAM_TRU_CP_CONG_TY') ORDER BY CASE Ma_Thiet_Lap WHEN 'GIAM_TRU_CHI_PHI' THEN 1 WHEN 'GIAM_TRU_DOANH_THU' THEN 2 WHEN 'GIAM_TRU_TK_CHI_PHI' THEN 3 ELSE 4 END").Rows.Cast(Of DataRow)().Select(Function(r) r(0))))
    End Sub

    <Fact>
    Public Sub DiscountWorkedOutFromThePartnerEditFormComesBackAsItsPercentage()
        Seed()
        TestDatabase.Exec("UPDATE dmvt SET Gia_ban = 20000 WHERE Ma_vt = 'TP01'")
        Using f As New PartnerEditForm()
            f.Show()
            Dim shown = ""
            WhenShown(Of DiscountEntryForm)(Sub(d)
                                                d.FirstCombo.Text = "TP01" : d.FirstEditor.Text = "10" : d.FourthEditor.Text = "5"
                                                shown = d.SecondEditor.Text & " " & d.FifthEditor.Text & " " & d.UltraNumericEditor6.Text
                                                d.OpenButton.PerformClick()
                                            End Sub)
            Raise(f.TxtPT_CK, "OnDoubleClick", EventArgs.Empty)
            Assert.Equal("20000 10000 190000", shown)
            Assert.Equal(5D, f.TxtPT_CK.Value)
        End Using
    End Sub
End Class
