Imports App

''' <summary>The shared dialogs: what each hands back to the form that opens it.</summary>
Public Class DialogFormsTests
    <Fact>
    Public Sub MonthSelectFormRefusesNoMonthAndHandsBackTheChosenOne()
        Using f As New MonthSelectForm(), boxes As New MessageBoxes()
            f.Show()
            f.OkButton.PerformClick()
            Assert.Equal("Chưa chọn tháng.", Assert.Single(boxes.Texts))
            Assert.Equal(DialogResult.None, f.DialogResult)
            f.MonthComboBox.SelectedItem = 3
            f.OkButton.PerformClick()
            Assert.Equal(3, f.Tag)
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub MonthDialogsOpenOnTheWorkingMonthAndHandBackTheChosenOne()
        G.Von_bang_ngay = #5/31/2026#
        Dim a As New MonthSelectionForm(), b As New MonthSelectionForm2(), c As New ProgressForm3()
        For Each pick In {(CType(a, Form), CType(a.MonthEditor, ComboBox), CType(a.OkButton, Button)), (b, b.MonthCombo, b.InButton), (c, c.MonthCombo, c.OkButton)}
            Using pick.Item1
                pick.Item1.Show()
                Assert.Equal(5, CInt(pick.Item2.SelectedItem))
                pick.Item2.SelectedIndex = 1
                pick.Item3.PerformClick()
                Assert.Equal(2, pick.Item1.Tag)
                Assert.Equal(DialogResult.OK, pick.Item1.DialogResult)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub MonthPickerFormListsTheVoucherCodesAndHandsBackMonthAndCode()
        TestDatabase.Create("dlg")
        TestDatabase.Exec("INSERT INTO dmct (ma_ct, ten_ct) VALUES ('PC', N'Phiếu chi'), ('PK', N'Phiếu kế toán')")
        G.Von_bang_ngay = #3/31/2026#
        Using f As New MonthPickerForm()
            f.Show()
            Assert.Equal(3, CInt(f.TxtThang.SelectedItem))
            Assert.Equal(2, f.CboMaCT.Items.Count)
            f.CboMaCT.SelectedValue = "PK"
            f.TxtThang.SelectedIndex = 6
            f.CmdOK.PerformClick()
            Assert.Equal(7, f.Tag)
            Assert.Equal("PK", f.CboMaCT.SelectedValue)
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub InputValueDialogReadsTheValueAsNumberDateOrText()
        Using f As New InputValueDialog()
            f.Show()
            f.InputValueEdit.Text = "1250"
            Assert.Equal("Số", f.DataTypeLabel.Text)
            PressKey(f.InputValueEdit, Keys.Enter)
            Assert.Equal(1250.0, f.ResultNumber)
            f.InputValueEdit.Text = "2026-03-15"
            Assert.Equal("Ngày", f.DataTypeLabel.Text)
            f.OkButton.PerformClick()
            Assert.Equal(#3/15/2026#, f.ResultDate)
            f.InputValueEdit.Text = "abc"
            f.OkButton.PerformClick()
            Assert.Equal("abc", f.ResultText)
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub InputDialogRefusesAnEmptyValueAndHandsBackTheTypedOne()
        Dim status As String = Nothing
        WhenShown(Of DevExpress.XtraEditors.XtraForm)(Sub(d)
                                                          Dim box = d.Controls.OfType(Of DevExpress.XtraEditors.TextEdit)().Single()
                                                          Dim choose = d.Controls.OfType(Of DevExpress.XtraEditors.SimpleButton)().First()
                                                          box.Text = ""
                                                          choose.PerformClick()
                                                          status = d.Controls.OfType(Of DevExpress.XtraEditors.LabelControl)().Single().Text
                                                          box.Text = "7.5"
                                                          choose.PerformClick()
                                                      End Sub)
        Assert.Equal("7.5", New InputDialog().ShowDialog())
        Assert.Equal("Chưa nhập giá trị.", status)
        Assert.Equal(7.5, InputDialog.Threshold)
    End Sub

    <Fact>
    Public Sub LookupListForm2HandsBackTheRowDoubleClicked()
        Using f As New LookupListForm2()
            f.Show()
            f.ItemList.Items.AddRange(New Object() {"A", "B"})
            f.ItemList.SelectedIndex = 1
            Raise(f.ItemList, "OnDoubleClick", EventArgs.Empty)
            Assert.Equal("B", f.Tag)
        End Using
    End Sub

    <Fact>
    Public Sub ProgressFormShowsTheCallersProgressAsAPercentage()
        Using f As New ProgressForm()
            f.Show()
            f.ProgressBar.Maximum = 200
            f.ProgressBar.Value = 50
            Assert.Equal("Đang xử lý: 25%", f.TitleLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PayrollSourceDialogPrintsTheMonthsPayrollOfTheDepartmentsChosen()
        TestDatabase.Create("dlg")
        G.Von_bang_ngay = #3/15/2026#
        TestDatabase.Exec("INSERT INTO dmbp (Ma_tt, Ma_tt_Ten) VALUES ('BP1', N'Xưởng'), ('BP2', N'Văn phòng')")
        TestDatabase.Exec("INSERT INTO dmnv (Ma_nv, Ho_va_Ten, Ma_bp) VALUES ('NV01', N'Nguyễn An', 'BP1'), ('NV03', N'Lê Chi', 'BP2')")
        TestDatabase.Exec("INSERT INTO Bang_luong (Loai_luong, Nam, Thang, Ma_nv, Luong) VALUES ('VP', 2026, 3, 'NV01', 4000000), ('VP', 2026, 3, 'NV03', 5000000), ('TV', 2026, 3, 'NV01', 1000000)")
        Dim book = IO.Path.Combine(NewExcelFolder(), "Bang_luong_VP_2026_3.xls")
        Using f As New PayrollSourceDialog(), boxes As New MessageBoxes()
            f.Show()
            f.SourceGridView.ClearSelection()
            f.OkButton.PerformClick()
            Assert.Equal("Chưa chọn bộ phận.", Assert.Single(boxes.Texts))
            f.SourceGridView.FocusedRowHandle = 1
            Raise(f.SourceGrid, "OnDoubleClick", EventArgs.Empty)
            Assert.Contains("Lê Chi", WorkbookText(book)) : Assert.DoesNotContain("Nguyễn An", WorkbookText(book))
            f.Opt_Chon_TatCa_BP.Checked = True
            f.OkButton.PerformClick()
            Assert.Contains("Nguyễn An", WorkbookText(book)) : Assert.Contains("5000000", WorkbookText(book))
        End Using
    End Sub

    <Fact>
    Public Sub SourceSelectionForm2ShowsTheSourceChosenAndPrintsItUnderItsTitle()
        TestDatabase.Create("dlg")
        TestDatabase.Exec("INSERT INTO dmbp (Ma_tt, Ma_tt_Ten) VALUES ('BP1', N'Xưởng'), ('BP2', N'Văn phòng')")
        Dim folder = NewExcelFolder()
        Using f As New SourceSelectionForm2()
            f.Show()
            f.SourceListBox.SelectedItem = "dmbp"
            PressKey(f.SourceListBox, Keys.Enter)
            Assert.Equal(2, f.SourceGridView.RowCount)
            Assert.Equal("2 dòng", f.InvoiceCountLabel.Text)
            f.TitleEdit.Text = "DANH MỤC BỘ PHẬN"
            f.InButton.PerformClick()
        End Using
        Assert.Equal("DANH MỤC BỘ PHẬN|Ma_tt|Ma_tt_Ten|BP1|Xưởng|BP2|Văn phòng", WorkbookText(IO.Path.Combine(folder, "dmbp.xls")))
    End Sub

    <Fact>
    Public Sub CtuPcTuListFormListsThePaymentVouchersOfAdvances()
        TestDatabase.Create("dlg")
        For Each v In {"PC|PC0001|1411|300", "PC|PC0002|331|200", "PK|PK0003|141|100", "PC|PC0004|141|500"}
            Dim c = v.Split("|"c)
            TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, so_tien) VALUES (@p0, @p1, '2026-03-01', @p2, '111', @p3)", c(0), c(1), c(2), CDec(c(3)))
        Next
        Using f As New CtuPcTuListForm()
            f.Show()
            Dim v = f.Grid_Ctu_Pc_Tu_View
            Assert.Equal({"PC0001", "PC0004"}, Enumerable.Range(0, v.RowCount).Select(Function(i) CStr(v.GetRowCellValue(i, "so_ct"))).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub ListProgressDialogHandsBackTheCodesSelected()
        TestDatabase.Create("dlg")
        TestDatabase.Exec("INSERT INTO dmvt (Ma_vt, Ten_vt) VALUES ('VT01', N'Thép'), ('VT02', N'Xi măng'), ('VT03', N'Cát')")
        Using f As New ListProgressDialog(), boxes As New MessageBoxes()
            f.Show()
            Assert.Equal("VT02 - Xi măng", f.KtdmListBox.Items(1))
            f.OkButton.PerformClick()
            Assert.Equal("Chưa chọn vật tư, hàng hóa.", Assert.Single(boxes.Texts))
            f.KtdmListBox.SetSelected(0, True) : f.KtdmListBox.SetSelected(2, True)
            f.OkButton.PerformClick()
            Assert.Equal("VT01,VT03", f.Tag)
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub LedgerEntryFormAddsTheCostFactorTypedAndSavesTheLinesOpeningBalances()
        TestDatabase.Create("dlg")
        G.Von_bang_ngay = #3/31/2026#
        TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES ('154', N'Chi phí SXKD dở dang'), ('627', N'Chi phí sản xuất chung')")
        TestDatabase.Exec("INSERT INTO dmct (ma_ct, ten_ct) VALUES ('PK', N'Phiếu kế toán')")
        Using f As New LedgerEntryForm()
            f.Show()
            f.MaytcpLookUp.Text = "NVL"
            f.TenytcpText.Text = "Nguyên vật liệu"
            f.CreateYtcpButton.PerformClick()
            f.MatkLookUp.EditValue = "627"
            Assert.Equal("Chi phí sản xuất chung", f.txt_Tentk.Text)
            f.MaCtLookUp.EditValue = "PK"
            f.VndDuNoText.Text = "1500000" : f.UsdDuNoText.Text = "60"
            f.CheckAnUsd.Checked = True
            f.SaveButton.PerformClick()
            Assert.Equal("Nguyên vật liệu", TestDatabase.Scalar("SELECT Ten_ytcp FROM dmytcp WHERE Ma_ytcp = 'NVL'"))
            Assert.Equal("2026|627|NVL|PK|1500000|0|0", String.Join("|", TestDatabase.Table("SELECT Nam, Tk, Ma_ytcp, Ma_ct, CAST(Du_no AS int), CAST(Du_co AS int), CAST(Du_no_nt AS int) FROM ktcp").Rows(0).ItemArray))
            Assert.Equal(1, f.KtcpGridView.RowCount)
            f.NextDtButton.PerformClick()
            Assert.Equal("NVL", f.MaytcpLookUp.Text)
            Assert.Equal(1500000, CInt(Val(f.VndDuNoText.Text)))
        End Using
    End Sub

    <Fact>
    Public Sub LedgerEntryFormRefusesAnAccountNotInTheChartAndALineWithoutBalances()
        TestDatabase.Create("dlg")
        TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES ('627', N'Chi phí sản xuất chung')")
        Using f As New LedgerEntryForm(), boxes As New MessageBoxes()
            f.Show()
            f.MatkLookUp.Text = "999" : f.VndDuNoText.Text = "10"
            f.SaveButton.PerformClick()
            f.MatkLookUp.EditValue = "627" : f.VndDuNoText.Text = ""
            f.SaveButton.PerformClick()
            Assert.Equal({"Tài khoản 999 không có trong danh mục.", "Chưa nhập số dư."}, boxes.Texts)
        End Using
        Assert.Equal(0, CInt(TestDatabase.Scalar("SELECT COUNT(*) FROM ktcp")))
    End Sub
End Class
