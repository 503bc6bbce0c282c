Imports App

''' <summary>The filters, searches and lists of the tools menu, on the list of items (the target grid) or of vouchers.</summary>
Public Class GridToolsTests
    Private Shared Sub Seed()
        TestDatabase.Create("tool")
        G.Von_bang_ngay = #3/31/2026#
        TestDatabase.Exec("INSERT INTO dmvt (Ma_vt, Ten_vt, Dvt) VALUES ('VT01', N'Thép', 'kg'), ('VT02', N'Sắt', 'kg'), ('VT03', N'Thép tấm', 'tấm')")
        For Each v In {"PT01|3/2/2026|131|", "PT02|3/15/2026|131|", "PT03|3/28/2026|131|", "PC01|3/10/2026|331|Lê Giao"}
            Dim s = v.Split("|"c)
            TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, dien_giai, tk_no, tk_co, so_tien, nguoigiao) VALUES (LEFT(@p0, 2), @p0, @p1, @p0, '111', @p2, 1000, @p3)", s(0), Date.Parse(s(1), Globalization.CultureInfo.InvariantCulture), s(2), s(3))
        Next
    End Sub

    ''' <summary>Opens the items' list (the target), runs the tool, gives the items the list then shows.</summary>
    Private Shared Function OnItems(Of T As {Form, New})(ByVal use As Action(Of T, MessageBoxes)) As String()
        Seed()
        Using items As New ItemListForm(), tool As New T(), boxes As New MessageBoxes()
            items.Show() : tool.Show()
            use(tool, boxes)
            Return Enumerable.Range(0, items.MainGridView.RowCount).Select(Function(h) CStr(items.MainGridView.GetRowCellValue(h, "Ma_vt"))).ToArray()
        End Using
    End Function

    Private Shared Sub Enter(ByVal c As Control, Optional ByVal text As String = Nothing)
        If text IsNot Nothing Then c.Text = text
        PressKey(c, Keys.Enter)
    End Sub

    <Fact>
    Public Sub ColumnFilterByPositionAndMethodAndAValueIsNeeded()
        Assert.Equal({"VT01", "VT03"}, OnItems(Of ColumnFilterForm2)(Sub(f, boxes)
                                                                          f.LocationEdit.Text = "2" : f.MethodList.SelectedIndex = 2
                                                                          Enter(f.FirstValueEdit)
                                                                          Assert.Single(boxes.Texts)
                                                                          Assert.Equal("Tên vật tư", f.ColumnNameLabel.Text)
                                                                          Enter(f.FirstValueEdit, "Thép")
                                                                      End Sub))
    End Sub

    <Fact>
    Public Sub PositionFilterKeepsTheRowsOutsideTheRangePickedFromTheList()
        Assert.Equal({"VT03"}, OnItems(Of ColumnFilterForm3)(Sub(f, b)
                                                                 f.ConditionOption.SelectedIndex = 1
                                                                 f.CacheList.SelectedItem = "VT01" : Raise(f.CacheList, "OnDoubleClick", EventArgs.Empty)
                                                                 f.CacheList.SelectedItem = "VT02" : Raise(f.CacheList, "OnDoubleClick", EventArgs.Empty)
                                                                 Enter(f.ValueText2)
                                                             End Sub))
    End Sub

    <Fact>
    Public Sub ValueListFilterAndThePreviewOfTheColumnsFilter()
        Assert.Equal({"VT03"}, OnItems(Of FilterPreviewForm)(Sub(f, b)
                                                                 f.FirstValueEdit.Text = "VT01; VT03" : f.SecondValueEdit.Text = "VT01"
                                                                 Enter(f.SecondValueEdit)
                                                                 f.LocationEdit.Text = "2" : f.LocationEdit.Text = "1"
                                                                 Assert.StartsWith("Đang lọc: [Ma_vt] IN ('VT01', 'VT03')", f.DescriptionLabel.Text)
                                                             End Sub))
    End Sub

    <Fact>
    Public Sub DateFilterOnTheFirstDateColumnAndF5()
        Seed()
        Using receipts As New ReceiptGridForm(), f As New KeyboardColumnFilterForm()
            receipts.Show() : f.Show()
            Assert.Equal("ngay_ct", f.ColumnNameLabel.Text)
            f.FirstValueEdit.Text = "01/03/2026" : f.SecondValueEdit.Text = "20/03/2026"
            PressKey(f, Keys.F5)
            Assert.Equal(2, receipts.ReceiptGridView.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub FocusedColumnFilterAndTheFilterEditorWithItsRefusal()
        Assert.Equal({"VT02"}, OnItems(Of ColumnFilterForm)(Sub(f, b) Enter(f.FilterValueCombo, "VT02")))
        Assert.Equal({"VT02"}, OnItems(Of ColumnFilterEditorForm)(Sub(f, b)
                                                                      Enter(f.TxtThucHienLoc, "Ten_vt LIKE 'S*' AND")
                                                                      Enter(f.TxtThucHienLoc, "Ten_vt LIKE 'S*'")
                                                                  End Sub))
    End Sub

    <Fact>
    Public Sub SearchAndConditionFocusTheRowFound()
        Seed()
        Using items As New ItemListForm(), s As New SearchForm(), c As New ConditionInputForm(), boxes As New MessageBoxes()
            items.Show() : s.Show()
            s.SearchTextEditor.Text = "tấm" : s.OkButton.PerformClick()
            Assert.Equal(2, items.MainGridView.FocusedRowHandle)
            c.Show()
            Enter(c.ConditionEdit, "Dvt = 'kg' AND Ma_vt > 'VT01'")
            Assert.Equal(1, items.MainGridView.FocusedRowHandle)
            Enter(c.ConditionEdit, "Dvt ==")
            Assert.Single(boxes.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub ColumnChoiceHidesTheOthers()
        Seed()
        Using items As New ItemListForm(), f As New ColumnSelectForm()
            items.Show() : f.Show()
            f.SelectedColumns.Items.Clear() : f.SelectedColumns.Items.Add("Ten_vt")
            f.CmdOk.PerformClick()
            Assert.Equal({-1, 0, -1}, items.MainGridView.Columns.Select(Function(c) c.VisibleIndex).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub SourceColumnsShowTheTableWithTheColumnsChosen()
        Seed()
        strActiveServerTable = "[localhost].[x].[dbo].[dmvt]"
        Using f As New SourceListForm()
            f.Show()
            f.Lst_Nguon_Gridview.FocusedRowHandle = 1
            Raise(f.Lst_Nguon, "OnDoubleClick", EventArgs.Empty)
            f.CmdOK.PerformClick()
        End Using
        Dim g = Application.OpenForms.OfType(Of DataGridForm)().Single()
        Dim t = CType(g.MainGrid.DataSource, DataTable)
        g.Close()
        Assert.Equal({"Ten_vt"}, t.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).ToArray())
        Assert.Equal(3, t.Rows.Count)
    End Sub

    <Fact>
    Public Sub SourceChoiceSwitchesTheDatabaseAndRefusesOneWithoutAccounts()
        Dim empty = "src_" & Guid.NewGuid().ToString("N").Substring(0, 8)
        TestDatabase.Exec("CREATE DATABASE [" & empty & "]")
        Dim db = TestDatabase.Create("src")
        Using f As New SourceSelectionForm(), boxes As New MessageBoxes()
            f.Show()
            Dim t = CType(f.Lst_Nguon.DataSource, DataTable)
            f.Lst_Nguon_View.FocusedRowHandle = t.Rows.IndexOf(t.Select("name = '" & empty & "'")(0))
            f.Cmd_OK.PerformClick()
            Assert.Single(boxes.Texts)
            ConnectionStrings.DatabaseName = empty
            f.Lst_Nguon_View.FocusedRowHandle = t.Rows.IndexOf(t.Select("name = '" & db & "'")(0))
            f.Cmd_OK.PerformClick()
        End Using
        Assert.Equal(db, ConnectionStrings.DatabaseName)
    End Sub

    <Fact>
    Public Sub ListsShowTheRowsEntered()
        Seed()
        TestDatabase.Exec("INSERT INTO Vc_hop_dong (So_hop_dong, Ma_kh) VALUES ('HD01', 'KH01')")
        TestDatabase.Exec("INSERT INTO Lenh_sx (Ma_lenh, Ten_lenh) VALUES ('L01', N'Lệnh 1')")
        TestDatabase.Exec("INSERT INTO dmdtpn (Ma_dtpn, Ten_dtpn) VALUES ('KH01', N'Công ty A')")
        TestDatabase.Exec("INSERT INTO Bao_hanh (Imei, Ma_vt, Han_bh) VALUES ('IM1', 'VT01', @p0), ('IM2', 'VT01', @p1)", #4/30/2026#, #1/31/2026#)
        Dim count = Function(f As Form, g As DevExpress.XtraGrid.GridControl)
                        f.Show()
                        Dim n = CType(g.MainView, DevExpress.XtraGrid.Views.Grid.GridView).RowCount
                        f.Dispose()
                        Return n
                    End Function
        Dim warranties As New WarrantyListForm(), lookup As New LookupListForm(), receipts As New ReceiptGridForm(), contracts As New ContractGridForm(), orders As New CommandListForm(), deliveries As New PgHListForm()
        warranties.Show()
        Assert.Equal("Còn bảo hành|Hết bảo hành", CStr(warranties.MainGridView.GetRowCellValue(0, "Tinh_trang")) & "|" & CStr(warranties.MainGridView.GetRowCellValue(1, "Tinh_trang")))
        warranties.Dispose()
        Assert.Equal({1, 3, 1, 1, 1}, {count(lookup, lookup.MainGrid), count(receipts, receipts.ReceiptGrid), count(contracts, contracts.ContractGrid), count(orders, orders.GridControl), count(deliveries, deliveries.GridControl)})
    End Sub

    <Fact>
    Public Sub VoucherListSavesDescriptionsButNotInALockedMonth()
        Seed()
        Using f As New VoucherListForm(), boxes As New MessageBoxes()
            f.Show()
            f.VoucherGridView.SetRowCellValue(0, "dien_giai", "Thu tiền")
            f.SaveButton.PerformClick()
            TestDatabase.Exec("INSERT INTO BrariTor_ThangDaoDong_Khoa (SoPhieu, Nam_So, Thang, User_ID, ACTIVE) VALUES ('K1', 2026, 3, @p0, 1)", giaidieu.Ten_Nhan_Vien)
            f.VoucherGridView.SetRowCellValue(1, "dien_giai", "Chi")
            f.SaveButton.PerformClick()
            Assert.Single(boxes.Texts)
        End Using
        Assert.Equal(1, TestDatabase.Scalar("SELECT COUNT(*) FROM Ct WHERE dien_giai IN (N'Thu tiền', N'Chi')"))
    End Sub

    <Fact>
    Public Sub NotesAreKeptForTheNextOpening()
        Dim kept = If(IO.File.Exists(NoteForm.NoteFile), IO.File.ReadAllBytes(NoteForm.NoteFile), Nothing)
        Try
            Using f As New NoteForm()
                f.Show()
                f.NoteText.Text = "Gọi khách hàng A"
                f.Close()
            End Using
            Using f As New NoteForm()
                f.Show()
                Assert.Equal("Gọi khách hàng A", f.NoteText.Text.TrimEnd())
            End Using
        Finally
            If kept Is Nothing Then IO.File.Delete(NoteForm.NoteFile) Else IO.File.WriteAllBytes(NoteForm.NoteFile, kept)
        End Try
    End Sub
End Class
