Imports App

''' <summary>The tools menu's Excel import and export, data and column forms, on the list of items or the items' table.</summary>
Public Class ToolFormsTests
    Private Shared Sub Seed()
        TestDatabase.Create("tools")
        TestDatabase.Exec("INSERT INTO dmvt (Ma_vt, Ten_vt, Dvt) VALUES ('VT01', N'Thép', 'kg'), ('VT02', N'Sắt', 'tấm')")
        strActiveServerTable = "[srv].[db].[dbo].[dmvt]" : strActiveServerField = "Ten_vt"
    End Sub

    <Fact>
    Public Sub CalculatorRoundsTheExpressionAndRefusesOneItCantWorkOut()
        Using f As New ExpressionCalculatorForm(), boxes As New MessageBoxes()
            f.Show()
            f.ExpressionInput.Text = "(2+3)*4/3" : f.DecimalInput.Text = "2"
            f.OkButton.PerformClick()
            Assert.Equal(6.67D.ToString("N2"), f.ResultInput.Text)
            f.ExpressionInput.Text = "2+*3"
            f.OkButton.PerformClick()
            Assert.Equal("", f.ResultInput.Text)
            Assert.Single(boxes.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub DataSourceChoiceIsTheTableTheDataEditorSavesTheGridsChangesTo()
        Seed()
        strActiveServerTable = ""
        Using f As New DataSourceForm()
            f.Show()
            Dim t = CType(f.Lst_Nguon.DataSource, DataTable)
            f.Lst_Nguon_Gridview.FocusedRowHandle = t.Rows.IndexOf(t.Select("TABLE_NAME = 'dmvt'")(0))
            PressKey(f.Lst_Nguon, Keys.Enter)
        End Using
        Using f As New DataEditorForm(), boxes As New MessageBoxes()
            f.Show()
            Dim t = CType(CType(f.ItemGrid, DevExpress.XtraGrid.GridControl).DataSource, DataTable)
            t.Select("Ma_vt = 'VT02'")(0)("Ten_vt") = "Sắt cây"
            f.UpdateButton.PerformClick()
        End Using
        Assert.Equal("Sắt cây", TestDatabase.Scalar("SELECT Ten_vt FROM dmvt WHERE Ma_vt = 'VT02'"))
    End Sub

    <Fact>
    Public Sub ColumnMergeAddsTheJoinedColumnToTheTargetGridAndRefusesOneColumn()
        Seed()
        Using items As New ItemListForm(), f As New ColumnMergeForm(), boxes As New MessageBoxes()
            items.Show() : f.Show()
            For Each c In {"Ten_vt", "Dvt"}
                Dim cols = CType(f.Lst_DsCot_Nguon.DataSource, DataTable)
                f.GridView1.FocusedRowHandle = cols.Rows.IndexOf(cols.Select("Cot = '" & c & "'")(0))
                PressKey(f.Lst_DsCot_Nguon, Keys.Enter)
                If c = "Ten_vt" Then f.CmdOK.PerformClick()
            Next
            Assert.Single(boxes.Texts)
            f.CmdOK.PerformClick()
            Dim t = CType(items.MainGrid.DataSource, DataTable)
            Assert.Equal("Thép kg", t.Select("Ma_vt = 'VT01'")(0)("Ten_vt_Dvt"))
        End Using
    End Sub

    <Fact>
    Public Sub RenumberGivesTheMonthsVouchersNumbersInDateOrderPerTypeAndRefusesAReverseRange()
        TestDatabase.Create("renum")
        G.Von_bang_ngay = #3/31/2026#
        For Each v In {"HD0005|3/20/2026", "HD0003|3/5/2026", "HD0003|3/5/2026", "HD0009|2/1/2026", "PT07|3/10/2026"}
            Dim s = v.Split("|"c)
            TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, so_tien) VALUES (LEFT(@p0, 2), @p0, @p1, '111', '131', 1)", s(0), Date.Parse(s(1), Globalization.CultureInfo.InvariantCulture))
        Next
        Using f As New NumberRangeForm(), boxes As New MessageBoxes()
            f.Show()
            f.FromNumberEditor.Text = "3" : f.ToNumberEditor.Text = "2"
            f.OkButton.PerformClick()
            Assert.Single(boxes.Texts)
            f.FromNumberEditor.Text = "3" : f.ToNumberEditor.Text = "3"
            f.OkButton.PerformClick()
        End Using
        Dim t = TestDatabase.Table("SELECT so_ct FROM Ct ORDER BY ngay_ct, so_ct")
        Assert.Equal({"HD0009", "HD0001", "HD0001", "PT0001", "HD0002"}, t.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray())
    End Sub

    <Fact>
    Public Sub ExportWritesTheChosenTableToACsvFileAndRefusesATableTheDatabaseLacks()
        Seed()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "export_" & Guid.NewGuid().ToString("N") & ".csv")
        Using f As New ExportForm(), boxes As New MessageBoxes()
            f.Show()
            Assert.Equal("dmvt", f.TxtTenbang.Text)
            f.TxtPath.Text = file
            f.TxtTenbang.Text = "khong_co"
            f.CmdOK.PerformClick()
            Assert.False(IO.File.Exists(file))
            f.TxtTenbang.Text = "dmvt"
            f.CmdOK.PerformClick()
            Assert.Equal(2, boxes.Texts.Count)
        End Using
        Dim lines = IO.File.ReadAllLines(file)
        Dim head = lines(0).Split(","c).ToList()
        Assert.Equal(3, lines.Length)
        Assert.Equal("Sắt", lines.Single(Function(l) l.StartsWith("VT02") OrElse l.Contains(",VT02,")).Split(","c)(head.IndexOf("Ten_vt")))
    End Sub

    <Fact>
    Public Sub ExcelByFormatWritesTheTitleHeaderAndRowsOfTheChosenTableAndRefusesNoFile()
        Seed()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "fmt_" & Guid.NewGuid().ToString("N") & ".xls")
        Using f As New FmFomat_Exel_4(), boxes As New MessageBoxes()
            f.Show()
            f.TxtPath.Text = ""
            f.CmdOK.PerformClick()
            Assert.Single(boxes.Texts)
            f.TxtPath.Text = file
            f.CmdOK.PerformClick()
        End Using
        Dim ss As XNamespace = "urn:schemas-microsoft-com:office:spreadsheet"
        Dim rows = XDocument.Load(file).Descendants(ss + "Row").ToDictionary(Function(r) CInt(r.Attribute(ss + "Index")), Function(r) r.Elements(ss + "Cell").Select(Function(c) c.Value).ToList())
        Assert.Equal("DMVT", rows(1)(0))
        Dim col = rows(3).IndexOf("Ten_vt")
        Assert.Equal({"Thép", "Sắt"}, {rows(4)(col), rows(5)(col)})
    End Sub

    <Fact>
    Public Sub ExcelImportUpdatesTheRowsOfTheSameKeyAddsTheOthersAndRefusesAKeyTheSheetLacks()
        Seed()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "import_" & Guid.NewGuid().ToString("N") & ".xml")
        Dim ss As XNamespace = "urn:schemas-microsoft-com:office:spreadsheet"
        Dim rows = {({"Ma_vt", "Ten_vt", "Dvt"}), ({"VT02", "Sắt tròn", "cây"}), ({"VT03", "Nhôm", "kg"})}
        Call New XDocument(New XElement(ss + "Workbook", New XElement(ss + "Worksheet", New XAttribute(ss + "Name", "Hàng"), New XElement(ss + "Table",
            rows.Select(Function(r) New XElement(ss + "Row", r.Select(Function(c) New XElement(ss + "Cell", New XElement(ss + "Data", New XAttribute(ss + "Type", "String"), c))))))))).Save(file)
        Using f As New ExcelImportForm(), boxes As New MessageBoxes()
            f.Show()
            f.PathTextBox.Text = file
            f.ListSheetsButton.PerformClick()
            Assert.Equal("Hàng", f.WorksheetComboBox.Text)
            f.SearchColumn1TextBox.Text = "Ma_kho"
            f.UpdateButton.PerformClick()
            Assert.Single(boxes.Texts)
            f.SearchColumn1TextBox.Text = "Ma_vt"
            f.UpdateButton.PerformClick()
        End Using
        Dim t = TestDatabase.Table("SELECT Ma_vt, Ten_vt, Dvt FROM dmvt ORDER BY Ma_vt")
        Assert.Equal({"VT01|Thép|kg", "VT02|Sắt tròn|cây", "VT03|Nhôm|kg"}, t.Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray)).ToArray())
    End Sub

    <Fact>
    Public Sub FixedColumnsKeepTheChosenStaffInTheirOrder()
        Seed()
        TestDatabase.Exec("INSERT INTO dmnv (Ma_nv, Ho_va_Ten) VALUES ('NV01', N'An'), ('NV02', N'Bình'), ('NV03', N'Chi')")
        Using f As New FixedColumnsForm()
            f.Show()
            For Each code In {"NV02", "NV03", "NV02"}
                f.Lst_Nguon_Gridview.FocusedRowHandle = CInt(code.Substring(3)) - 1
                PressKey(f.Lst_Nguon, Keys.Enter)
            Next
            f.Lst_Nguon_Gridview.FocusedRowHandle = 0 : f.Lst02.SelectedIndex = 1
            f.CmdChenVaoGiua.PerformClick()
            f.Lst02.SelectedIndex = 2 : f.CmdXoa.PerformClick()
            f.CmdOK.PerformClick()
        End Using
        Assert.Equal({"NV02", "NV01"}, MA_CGT)
        Assert.Equal({"Bình", "An"}, HOTEN)
        Assert.Equal(2, M_COLUM)
    End Sub

    <Fact>
    Public Sub PrintSetupPrintsTheChosenColumnsOfTheGridWithTheTotalAndRefusesNone()
        TestDatabase.Create("print")
        For Each v In {"PT01|1000", "PT02|2500"}
            TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, dien_giai, tk_no, tk_co, so_tien) VALUES ('PT', @p0, '2026-03-02', @p0, '111', '131', @p1)", v.Split("|"c)(0), CDec(v.Split("|"c)(1)))
        Next
        AccountForms.AccLastReport = Nothing
        Using receipts As New ReceiptGridForm(), f As New FmThietLapIn(), boxes As New MessageBoxes()
            receipts.Show() : f.Show()
            f.Cmd_In.PerformClick()
            Assert.Single(boxes.Texts)
            Dim cols = CType(f.Lst_Nguon.DataSource, DataTable)
            For Each c In {"so_ct", "so_tien"}
                f.Lst_Nguon_Gridview.FocusedRowHandle = cols.Rows.IndexOf(cols.Select("Ma = '" & c & "'")(0))
                PressKey(f.Lst_Nguon, Keys.Enter)
            Next
            f.Cmd_In.PerformClick()
        End Using
        For Each p In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Text = "Xem trước").ToList()
            p.Close()
        Next
        Dim t = CType(AccountForms.AccLastReport.DataSource, DataTable)
        Assert.Equal({"PT01|1000", "PT02|2500", "Tổng cộng|3500"}, t.Rows.Cast(Of DataRow)().Select(Function(r) r("so_ct") & "|" & CDec(r("so_tien")).ToString("0")).ToArray())
    End Sub

    <Fact>
    Public Sub ColumnProcessSetsTheChosenColumnFromAnotherAndRefusesNoColumn()
        Seed()
        Using f As New ColumnProcessForm(), boxes As New MessageBoxes()
            f.Show()
            f.ColumnRadioGroup.SelectedIndex = 1 : f.RotationColumnTextBox.Text = "Ma_vt"
            f.ProcessButton.PerformClick()
            Assert.Single(boxes.Texts)
            Dim cols = CType(f.SourceGrid.DataSource, DataTable)
            f.SourceGridView.FocusedRowHandle = cols.Rows.IndexOf(cols.Select("COLUMN_NAME = 'Dvt'")(0))
            PressKey(f.SourceGrid, Keys.Enter)
            f.ProcessButton.PerformClick()
        End Using
        Assert.Equal(2, TestDatabase.Scalar("SELECT COUNT(*) FROM dmvt WHERE Dvt = Ma_vt"))
    End Sub

    <Fact>
    Public Sub FontConversionTurnsTheChosenTableToTcvn3AndBackAndRefusesNoTable()
        Seed()
        Dim abc = "Sắt"
        Call New ConvertDB.vnConvert.ConvertFont().Convert(abc, ConvertDB.vnConvert.FontIndex.UNI, ConvertDB.vnConvert.FontIndex.TCV)
        Assert.NotEqual("Sắt", abc)
        Using boxes As New MessageBoxes()
            strActiveServerTable = ""
            Using f As New FontStyleForm()
                f.Show() : f.OkButton.PerformClick()
            End Using
            Assert.Single(boxes.Texts)
            strActiveServerTable = "[srv].[db].[dbo].[dmvt]"
            For Each way In {2, 0}
                Using f As New FontStyleForm()
                    f.Show()
                    f.FontStyleOptions.CheckedIndex = way
                    f.OkButton.PerformClick()
                End Using
                Assert.Equal(If(way = 2, abc, "Sắt"), TestDatabase.Scalar("SELECT Ten_vt FROM dmvt WHERE Ma_vt = 'VT02'"))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub GridColoursGoToTheOpenGridAndNoGridIsRefused()
        Seed()
        Using boxes As New MessageBoxes()
            Using f As New GridAppearanceForm()
                f.Show() : f.SaveButton.PerformClick()
            End Using
            Assert.Single(boxes.Texts)
        End Using
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        App.My.MyApplication.UseCulture()
        Try
            Using items As New ItemListForm(), f As New GridAppearanceForm()
                items.Show() : f.Show()
                Assert.Equal("dmvt", f.SourceTableNameEdit.Text)
                f.GridBackColor.Color = Drawing.Color.LightYellow : f.FocusRowTextColor.Color = Drawing.Color.Red : f.HeaderFontSizeEdit.Text = CStr(12.5F) : f.TotalCheck.Checked = True
                f.SaveButton.PerformClick()
                Assert.Equal(Drawing.Color.LightYellow, items.MainGrid.DefaultCellStyle.BackColor)
                Assert.Equal(Drawing.Color.Red, items.MainGrid.DefaultCellStyle.SelectionForeColor)
                Assert.Equal(12.5F, items.MainGrid.ColumnHeadersDefaultCellStyle.Font.Size)
                Using again As New GridAppearanceForm()
                    again.Show()
                    Assert.True(again.TotalCheck.Checked)
                End Using
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture : Globalization.CultureInfo.DefaultThreadCurrentCulture = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub PrintGridFormatGoesToTheFocusedColumnAndTheGridIsKeptAndNoGridIsRefused()
        Seed()
        Using boxes As New MessageBoxes()
            Using f As New GridFormatDialog()
                f.Show() : CType(f.AcceptButton, Button).PerformClick()
            End Using
            Assert.Single(boxes.Texts)
        End Using
        Using items As New ItemListForm()
            items.Show()
            Using f As New GridFormatDialog()
                f.Show()
                f.TitleEditor.Text = "Mã hàng" : f.WidthEditor.Text = "120" : f.GridBackColorEditor.Text = "LightYellow"
                CType(f.AcceptButton, Button).PerformClick()
            End Using
            Assert.Equal("Mã hàng", items.MainGridView.Columns(0).Caption)
            Assert.Equal(120, items.MainGridView.Columns(0).Width)
            Assert.Equal(Drawing.Color.LightYellow.ToArgb(), items.MainGrid.DefaultCellStyle.BackColor.ToArgb())
            Using f As New GridFormatDialog()
                f.Show()
                Assert.Equal("LightYellow", f.GridBackColorEditor.Text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub CatalogFromAnotherDatabaseAddsTheCodesMissingHereAndRefusesNoSource()
        Dim src = TestDatabase.Create("src")
        TestDatabase.Exec("INSERT INTO dmvt (Ma_vt, Ten_vt, Dvt) VALUES ('VT01', N'Khác', 'kg'), ('VT09', N'Nhôm', 'kg')")
        Seed()
        Using f As New DataSourceImportForm(), boxes As New MessageBoxes()
            f.Show()
            f.CmdXuLy.PerformClick()
            Assert.Single(boxes.Texts)
            f.DataSourceRadio.EditValue = src : f.CategoryRadio.SelectedIndex = 2
            f.CmdXuLy.PerformClick()
        End Using
        Dim t = TestDatabase.Table("SELECT Ma_vt, Ten_vt FROM dmvt ORDER BY Ma_vt")
        Assert.Equal({"VT01|Thép", "VT02|Sắt", "VT09|Nhôm"}, t.Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray)).ToArray())
    End Sub
    <Fact>
    Public Sub ImportTakesTheAnswersFileAndCodesEachPatientWithAColumnPerQuestionAndRefusesAFileWithoutPatients()
        TestDatabase.Create("answers")
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "answers_" & Guid.NewGuid().ToString("N") & ".csv"), folder = NewExcelFolder()
        IO.File.WriteAllLines(file, {"Ma_BN,MA_CAUHOI,C1,C2", "BN02,C1,Có,", "BN01,C1,""Không, chưa"",", "BN01,C2,,Hai"})
        IO.File.WriteAllLines(file & ".txt", {"So_BN", "BN09"})
        Using f As New ImportForm(), boxes As New MessageBoxes()
            f.Show()
            f.PathTextBox.Text = file & ".txt"
            f.OkButton.PerformClick()
            Assert.Single(boxes.Texts)
            Assert.Equal(0, f.ListBox1.Items.Count)
            f.FileTypeOption.SelectedIndex = 1 : f.PathTextBox.Text = file
            f.OkButton.PerformClick()
            Assert.Equal("C1", f.ListBox1.Items(0).ToString())
        End Using
        Dim t = TestDatabase.Table("SELECT MaBN, Ma_BN, C1, C2 FROM [_MAHOA_LIST] ORDER BY MaBN")
        Assert.Equal({"000001|BN01|Không, chưa|Hai", "000002|BN02|Có|"}, t.Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray)).ToArray())
        Assert.Contains("BN02|000002|Có", WorkbookText(IO.Path.Combine(folder, "_MAHOA_LIST.xls")))
    End Sub

    <Fact>
    Public Sub ImportRefusingAFileEndsTheImport()
        TestDatabase.Create("answers")
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "answers_" & Guid.NewGuid().ToString("N") & ".txt")
        IO.File.WriteAllLines(file, {"So_BN", "BN09"})
        Using f As New ImportForm(), boxes As New MessageBoxes()
            f.Show()
            f.PathTextBox.Text = file : f.TableNameTextBox.Text = "KhaoSat"
            f.OkButton.PerformClick()
            Assert.Single(boxes.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub ImportAppendsToTheExistingTable()
        TestDatabase.Create("answers")
        TestDatabase.Exec("CREATE TABLE KhaoSat (Ma_BN nvarchar(255) NULL, C1 nvarchar(255) NULL)")
        TestDatabase.Exec("INSERT INTO KhaoSat VALUES ('BN01', N'Có')")
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "answers_" & Guid.NewGuid().ToString("N") & ".txt")
        IO.File.WriteAllLines(file, {"Ma_BN" & vbTab & "C1", "BN02" & vbTab & "Không"})
        NewExcelFolder()
        Using f As New ImportForm()
            f.Show()
            f.PathTextBox.Text = file : f.TableNameTextBox.Text = "KhaoSat"
            f.UseExistingTableCheck.Checked = True
            Assert.True(f.AppendTypeOption.Enabled)
            f.AppendTypeOption.SelectedIndex = 1
            f.OkButton.PerformClick()
        End Using
        Assert.Equal(2, TestDatabase.Scalar("SELECT COUNT(*) FROM KhaoSat"))
    End Sub

    <Fact>
    Public Sub ExportRefusesAnEmptyFileName()
        Seed()
        Using f As New ExportForm(), boxes As New MessageBoxes()
            f.Show()
            f.TxtPath.Text = ""
            f.CmdOK.PerformClick()
            Assert.Equal({"Chưa nhập tên tệp."}, boxes.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub LayoutExportWritesTheMonthsPostingsWithEachMonthsSumOrTheAccountPairsSumsAndRefusesAReverseRange()
        TestDatabase.Create("layout")
        G.Von_bang_ngay = #3/31/2026#
        For Each v In {"PC01|1/10/2026|100", "PC02|2/5/2026|200", "PT01|3/7/2026|300", "PC03|3/9/2026|400"}
            Dim s = v.Split("|"c)
            TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, so_tien) VALUES (LEFT(@p0, 2), @p0, @p1, '642', '111', @p2)", s(0), Date.Parse(s(1), Globalization.CultureInfo.InvariantCulture), CDec(s(2)))
        Next
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "layout_" & Guid.NewGuid().ToString("N") & ".xls"), texts As New List(Of String)
        Using f As New LayoutExportForm(), boxes As New MessageBoxes()
            f.Show()
            f.SourceFileBox.Text = file : f.FromMonthBox.Text = "3" : f.ToMonthBox.Text = "2"
            f.OkButton.PerformClick()
            Assert.Single(boxes.Texts)
            Assert.False(IO.File.Exists(file))
            f.FromMonthBox.Text = "2" : f.ToMonthBox.Text = "4"
            f.OkButton.PerformClick()
            texts.Add(WorkbookText(file))
            f.OptCachlay.CheckedIndex = 1 : f.OptCachLay_BRAVALIA.CheckedIndex = 1
            f.OkButton.PerformClick()
            texts.Add(WorkbookText(file))
        End Using
        Assert.Contains("Tháng 2/2026|ngay_ct|so_ct|dien_giai|TK_No|TK_Co|so_tien", texts(0))
        Assert.Contains("PC02|642|111|200.00|Cộng tháng 2|200.00|Tháng 3/2026", texts(0))
        Assert.EndsWith("Cộng tháng 3|700.00|Tháng 4/2026|ngay_ct|so_ct|dien_giai|TK_No|TK_Co|so_tien|Cộng tháng 4|0|Tổng cộng|900.00", texts(0))
        Assert.EndsWith("TK_No|TK_Co|so_tien|642|111|900|Tổng cộng|900", texts(1))
    End Sub
End Class
