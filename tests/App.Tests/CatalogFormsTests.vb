Imports App

''' <summary>The catalog forms that list, add and change codes: groups, warehouses, cost items, descriptions, costing objects, orders, contracts.</summary>
Public Class CatalogFormsTests
    Private Shared Sub Seed()
        TestDatabase.Create("cat")
        TestDatabase.Exec("INSERT INTO dmdtpn (Ma_dtpn, Ten_dtpn) VALUES ('KH01', N'Công ty A')")
    End Sub

    ''' <summary>The grid catalog's rows, a row added as the user types it, and the table after the form closes.</summary>
    <Theory>
    <InlineData("ProductGroupForm", "dmnhomvt", "Ma_nhom")>
    <InlineData("StockGroupForm", "bDanhMucMaKhoHang", "MK_Kho")>
    <InlineData("CostCenterForm", "Khoan_muc_cp", "Ma_kmcp")>
    Public Sub GridCatalogSavesTheRowsAddedAndChangedAsItCloses(form As String, table As String, key As String)
        Seed()
        TestDatabase.Exec("INSERT INTO " & table & " (" & key & ") VALUES ('A1')")
        Dim f = CType(Activator.CreateInstance(GetType(AccountEntryForm).Assembly.GetType("App." & form)), Form)
        f.Show()
        Dim t = CType(CType(f.Controls(0), DevExpress.XtraGrid.GridControl).DataSource, DataTable)
        Assert.Equal("A1", t.Rows(0)(0))
        t.Rows(0)(1) = "Thứ nhất"
        t.Rows.Add("B2", "Thứ hai")
        f.Close()
        Assert.True(f.IsDisposed)
        Assert.Equal("Thứ nhất|Thứ hai", String.Join("|", TestDatabase.Table("SELECT * FROM " & table & " ORDER BY " & key).Rows.Cast(Of DataRow)().Select(Function(r) r(1))))
    End Sub

    ''' <summary>A key as Mono's message loop hands it to the grid or the text box its cells are edited in, whichever has the focus (none: the key is lost).</summary>
    Private Shared Sub KeyToFocus(ByVal g As DataGridView, ByVal key As Keys)
        Dim target = {CType(g, Control)}.Concat(g.Controls.Cast(Of Control)()).FirstOrDefault(Function(c) c.Focused)
        If target Is Nothing Then Return
        Dim m = Message.Create(target.Handle, &H100, New IntPtr(key), IntPtr.Zero)
        If Not target.PreProcessMessage(m) Then GetType(Control).GetMethod("ProcessKeyMessage", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, {m})
    End Sub

    ''' <summary>Delete on a row asks and deletes it, also after an edit of a cell is cancelled with Escape; Escape then closes the form, which saves the table.</summary>
    <Theory>
    <InlineData("ProductGroupForm", "dmnhomvt", "Ma_nhom")>
    <InlineData("StockGroupForm", "bDanhMucMaKhoHang", "MK_Kho")>
    <InlineData("CostCenterForm", "Khoan_muc_cp", "Ma_kmcp")>
    Public Sub GridCatalogDeletesTheRowAskedForByTheDeleteKey(form As String, table As String, key As String)
        Seed()
        TestDatabase.Exec("INSERT INTO " & table & " (" & key & ") VALUES ('A1'), ('B2')")
        Dim f = CType(Activator.CreateInstance(GetType(AccountEntryForm).Assembly.GetType("App." & form)), Form)
        Using boxes As New MessageBoxes()
            f.Show()
            Dim g = CType(f.Controls(0), DevExpress.XtraGrid.GridControl)
            g.Focus()
            g.CurrentCell = g(1, 1)
            g.BeginEdit(True)
            KeyToFocus(g, Keys.Escape)
            KeyToFocus(g, Keys.Delete)
            Assert.Equal({"Xóa B2?"}, boxes.Texts)
            KeyToFocus(g, Keys.Escape)
            Assert.True(f.IsDisposed)
        End Using
        Assert.Equal("A1", TestDatabase.Scalar("SELECT " & key & " FROM " & table))
    End Sub

    ''' <summary>Two rows typed in the grid's new row, Tab after each cell, are saved as Escape closes the form.</summary>
    <Fact>
    Public Sub GridCatalogSavesTwoRowsTypedInItsNewRow()
        Seed()
        TestDatabase.Exec("INSERT INTO dmnhomvt (Ma_nhom, Ten_nhom) VALUES ('A1', N'Không'), ('A2', N'Một không')")
        Using f As New ProductGroupForm(), boxes As New MessageBoxes()
            f.Show()
            Dim g = f.GridControl
            g.Focus()
            g.CurrentCell = g(0, g.NewRowIndex)
            For Each typed In {"N1", "Một", "N2", "Hai"}
                g.BeginEdit(True)
                g.EditingControl.Text = typed
                KeyToFocus(g, Keys.Tab)
            Next
            KeyToFocus(g, Keys.Escape)
            Assert.True(f.IsDisposed)
        End Using
        Assert.Equal("A1 Không|A2 Một không|N1 Một|N2 Hai", String.Join("|", TestDatabase.Table("SELECT Ma_nhom, Ten_nhom FROM dmnhomvt ORDER BY Ma_nhom").Rows.Cast(Of DataRow)().Select(Function(r) r(0) & " " & r(1))))
    End Sub

    <Fact>
    Public Sub GridCatalogWithARepeatedOrEmptyCodeStaysOpenAndSavesNothing()
        Seed()
        Using f As New ProductGroupForm(), boxes As New MessageBoxes()
            f.Show()
            Dim t = CType(f.GridControl.DataSource, DataTable)
            t.Rows.Add("N1", "Một") : t.Rows.Add("n1", "Trùng")
            f.Close()
            Assert.False(f.IsDisposed)
            t.Rows(1)(0) = ""
            f.Close()
            Assert.Equal(2, boxes.Texts.Count)
            Assert.Equal(0, TestDatabase.Scalar("SELECT COUNT(*) FROM dmnhomvt"))
            t.Rows(1).Delete()
            f.Close()
        End Using
        Assert.Equal(1, TestDatabase.Scalar("SELECT COUNT(*) FROM dmnhomvt"))
    End Sub

    <Fact>
    Public Sub DescriptionIsAddedOnceAndARepeatIsRefused()
        Seed()
        Using f As New NoteEditForm(), boxes As New MessageBoxes()
            f.Show()
            f.TxtDienGiai2.Text = "Thu tiền bán hàng"
            f.CmdSave.PerformClick()
            f.TxtDienGiai2.Text = "Thu tiền bán hàng"
            f.CmdSave.PerformClick()
            Assert.Single(boxes.Texts)
        End Using
        Assert.Equal(1, TestDatabase.Scalar("SELECT COUNT(*) FROM Dien_giai WHERE Dien_giai = N'Thu tiền bán hàng'"))
    End Sub

    <Fact>
    Public Sub CostingObjectIsAddedThenChangedByItsCode()
        Seed()
        Using f As New ObjectUpdateForm()
            f.Show()
            f.TxtMADTGT.Text = "SP01" : f.ObjectNameEditor.Text = "Sản phẩm 1" : f.AccountEditor.Text = "154"
            f.UpdateButton.PerformClick()
            f.TxtMADTGT.Text = "SP01" : f.ObjectNameEditor.Text = "Sản phẩm một" : f.AccountEditor.Text = "1541"
            f.UpdateButton.PerformClick()
        End Using
        Dim t = TestDatabase.Table("SELECT Ten_dtgt, Tk FROM Dm_dtgt")
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal({"Sản phẩm một", "1541"}, {t.Rows(0)(0), t.Rows(0)(1)})
    End Sub

    <Fact>
    Public Sub ProductionOrderIsAddedForItsCustomerAndARepeatedCodeIsRefused()
        Seed()
        Using f As New OrderForm(), boxes As New MessageBoxes()
            f.Show()
            f.CommandCodeBox.Text = "LSX01" : f.CommandNameBox.Text = "Lệnh tháng 3" : f.DateBox.Text = "05/03/2026"
            f.CustomerLookup.EditValue = "KH01"
            PressKey(f.CustomerLookup, Keys.Enter)
            Assert.Equal("Công ty A", f.Txt_TenKH.Text)
            f.AddButton.PerformClick()
            f.CommandCodeBox.Text = "LSX01"
            f.AddButton.PerformClick()
            Assert.Single(boxes.Texts)
        End Using
        Dim t = TestDatabase.Table("SELECT Ten_lenh, Ngay, Ma_kh FROM Lenh_sx")
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal({"Lệnh tháng 3", #3/5/2026#, "KH01"}, {t.Rows(0)(0), t.Rows(0)(1), t.Rows(0)(2)})
    End Sub

    <Fact>
    Public Sub ContractIsAddedWithItsPartnerDatesAndValues()
        Seed()
        Using f As New ContractEntryForm()
            f.Show()
            f.TxtSoHopdong.Text = "HD-01" : f.TxtNgayHopDong.Text = "01/03/2026" : f.TxtNgayDaoHan.Text = "30/06/2026"
            f.TxtMadtpn.Text = "KH01"
            Raise(f.TxtMadtpn, "OnLeave", EventArgs.Empty)
            Assert.Equal("Công ty A", f.TxtTendtpn.Text)
            f.TxtMatk.Text = "131" : f.TxtGiatri_Vnd.Text = "5000000"
            f.Cmd_Them.PerformClick()
        End Using
        Dim r = TestDatabase.Table("SELECT Ma_kh, Ngay_dao_han, Tk, Gia_tri FROM Vc_hop_dong WHERE So_hop_dong = 'HD-01'").Rows(0)
        Assert.Equal({"KH01", #6/30/2026#, "131", 5000000D}, {r(0), r(1), r(2), r(3)})
    End Sub
End Class
