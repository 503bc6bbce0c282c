''' <summary>
''' The designer half declares this class NotInheritable and derived from XtraForm; both modifiers
''' apply to this declaration too, so the form cannot be subclassed.
''' </summary>
Public Class WarrantyEntryForm

    ''' <summary>
    ''' Passed to CatTable on each reload; disposed when the form closes, but only if it was ever
    ''' assigned.
    ''' </summary>
    Private cnDataManager As SqlClient.SqlConnection
    Private DataAdapter As SqlClient.SqlDataAdapter
    Private DataTable As DataTable
    Private dtHH As DataTable
    ''' <summary>
    ''' Row count of the grid's table, refreshed by every ShowRows call.
    ''' </summary>
    Private max_du_lieu As Integer
    Private intRowHandle As Integer
    Private strUserName As String
    Private strUserid As String
    Private strBusinessDate As String
    Private strBusinessDateName As String
    Private strSqlCmd As String
    Private strNam_ghi_so As String
    Private strThang_ghi_so As String
    Private strMaLoaiChungTu As String
    Private strMaChungTu As String
    Private strGhiChu As String
    Private Mact As String

    ''' <summary>
    ''' Item name from the last Enter in the catalog code box.
    ''' </summary>
    Private TenDM As String
    ''' <summary>
    ''' SoLuong and SoHD hold the trimmed text of their boxes, copied on each change whether or not
    ''' it is a valid number.
    ''' </summary>
    Private SoLuong As String
    Private SoHD As String
    Private NgayNhap As String
    Private NgayBan As String
    Private NgayHH As String

    ''' <summary>
    ''' Ngaykho and ngaybanhh change only when their date box holds text that CatDate can turn into
    ''' a date. An empty or bad entry keeps the previous value.
    ''' </summary>
    Private GiaNhap As Double
    Private Baohanh As Boolean
    Private Ngaykho As DateTime
    Private ngaybanhh As DateTime
    Private NgayHienTai As DateTime
    Private NgayBH As DateTime

    ''' <summary>
    ''' With Just My Code enabled, the debugger steps over this constructor, including the handler
    ''' wiring.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers must be attached after InitializeComponent, because the controls are Nothing
        ' until it runs; moving these lines above it would throw a NullReferenceException.
        AddHandler Me.FormClosing, AddressOf WarrantyEntryForm_FormClosing
        AddHandler Me.Load, AddressOf WarrantyEntryForm_Load
        ' AddHandler does not check for duplicates, so attaching the same handler again would run
        ' it twice for each event.
        AddHandler EntryDateEdit.EditValueChanged, AddressOf EntryDateEdit_EditValueChanged
        AddHandler EntryDateEdit.KeyDown, AddressOf EntryDateEdit_KeyDown
        AddHandler NextItemButton.Click, AddressOf NextItemButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler WarrantyGrid.KeyDown, AddressOf WarrantyGrid_KeyDown
        AddHandler CatalogCodeLookup.KeyDown, AddressOf CatalogCodeLookup_KeyDown
        AddHandler BranchCodeLookup.KeyDown, AddressOf BranchCodeLookup_KeyDown
        AddHandler OpeningStockEdit.EditValueChanged, AddressOf OpeningStockEdit_EditValueChanged
        AddHandler OpeningStockEdit.KeyDown, AddressOf OpeningStockEdit_KeyDown
        AddHandler AccountCodeLookup.KeyDown, AddressOf AccountCodeLookup_KeyDown
        AddHandler ExportDateEdit.EditValueChanged, AddressOf ExportDateEdit_EditValueChanged
        AddHandler ExportDateEdit.KeyDown, AddressOf ExportDateEdit_KeyDown
        AddHandler WarrantyExpiryEdit.KeyDown, AddressOf WarrantyExpiryEdit_KeyDown
        AddHandler SaleDateEdit.KeyDown, AddressOf SaleDateEdit_KeyDown
        AddHandler InvoiceNumberEdit.KeyDown, AddressOf InvoiceNumberEdit_KeyDown
        AddHandler InvoiceNumberEdit.EditValueChanged, AddressOf InvoiceNumberEdit_EditValueChanged
        AddHandler AddItemCodeButton.Click, AddressOf AddItemCodeButton_Click
        AddHandler ImeiEdit.KeyDown, AddressOf ImeiEdit_KeyDown
        AddHandler ImeiEdit.EditValueChanged, AddressOf ImeiEdit_EditValueChanged
        AddHandler CustomerCodeLookup.KeyDown, AddressOf CustomerCodeLookup_KeyDown
        AddHandler WarrantyContentMemo.KeyDown, AddressOf WarrantyContentMemo_KeyDown
        AddHandler NoteEdit.KeyDown, AddressOf NoteEdit_KeyDown
    End Sub

    Private Sub WarrantyEntryForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' The item catalog and account lists come from the shared queries SqlMaterials and
        ' SqlAccounts. Branch and customer lists use their own queries, ordered by code.
        AccFill(CatalogCodeLookup, SqlMaterials)
        AccFill(BranchCodeLookup, "SELECT MK_Kho, Ten_Kho FROM bDanhMucMaKhoHang ORDER BY MK_Kho")
        AccFill(AccountCodeLookup, SqlAccounts)
        AccFill(CustomerCodeLookup, "SELECT Ma_kh, ten_kh FROM dmkh ORDER BY Ma_kh")
        NgayHienTai = G.Von_bang_ngay
        ' Setting the text also runs EntryDateEdit_EditValueChanged, so NgayNhap and Ngaykho start
        ' from this date.
        EntryDateEdit.Text = AccDateText(NgayHienTai)
        ShowRows()
    End Sub

    Private Sub WarrantyEntryForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        If cnDataManager IsNot Nothing Then cnDataManager.Dispose()
    End Sub

    ''' <summary>The warranties (Bao_hanh), latest entered first.</summary>
    Private Sub ShowRows()
        ' The LEFT JOIN keeps warranties whose item code is missing from dmvt; their name column
        ' comes back empty. Ties on entry date are ordered by IMEI.
        DataTable = CatTable(cnDataManager, DataAdapter, "SELECT b.Imei, b.Ma_vt, v.Ten_vt, b.So_luong, b.Ma_kho, b.Ngay_nhap, b.Ngay_ban, b.So_hd, b.Han_bh, b.Ma_kh FROM Bao_hanh b LEFT JOIN dmvt v ON v.Ma_vt = b.Ma_vt ORDER BY b.Ngay_nhap DESC, b.Imei")
        ' Each argument is "column|caption"; the captions are the headers shown to the user.
        CatGrid(WarrantyGrid, DataTable, "Imei|Số IMEI", "Ma_vt|Mã hàng", "Ten_vt|Tên hàng", "So_luong|Số lượng", "Ma_kho|Kho", "Ngay_nhap|Ngày nhập", "Ngay_ban|Ngày bán", "So_hd|Số hóa đơn", "Han_bh|Hạn bảo hành", "Ma_kh|Khách hàng")
        max_du_lieu = DataTable.Rows.Count
    End Sub

    ''' <summary>Each date box and the warranty's column (Bao_hanh) it holds.</summary>
    Private Function Dates() As Object()()
        ' The order here must match the last four columns in SaveButton_Click's column list,
        ' because the date values are appended in this order.
        Return {New Object() {EntryDateEdit, "Ngay_nhap"}, New Object() {ExportDateEdit, "Ngay_xuat"}, New Object() {SaleDateEdit, "Ngay_ban"}, New Object() {WarrantyExpiryEdit, "Han_bh"}}
    End Function

    Private Sub EntryDateEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        NgayNhap = EntryDateEdit.Text.Trim()
        ' NgayNhap takes the raw text even when it is not a date. Ngaykho waits for a parsable
        ' one.
        If Not IsDBNull(CatDate(EntryDateEdit)) Then Ngaykho = CDate(CatDate(EntryDateEdit))
    End Sub

    ''' <summary>The date the item leaves the store starts a warranty of twelve months, when none is typed.</summary>
    Private Sub ExportDateEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' An export date that cannot be read leaves the expiry box untouched.
        If IsDBNull(CatDate(ExportDateEdit)) Then Return
        ngaybanhh = CDate(CatDate(ExportDateEdit))
        ' Only an empty expiry box is filled, so a typed or loaded expiry is never overwritten.
        ' AddMonths(12) keeps the day of the month; 29 February moves to 28 February of the next
        ' year.
        If WarrantyExpiryEdit.Text.Trim() = "" Then WarrantyExpiryEdit.Text = AccDateText(ngaybanhh.AddMonths(12))
    End Sub

    Private Sub OpeningStockEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        SoLuong = OpeningStockEdit.Text.Trim()
    End Sub

    Private Sub InvoiceNumberEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        SoHD = InvoiceNumberEdit.Text.Trim()
    End Sub

    ''' <summary>An IMEI already entered brings its warranty into the boxes and says whether it still holds on the working date.</summary>
    Private Sub ImeiEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Runs on every change to the box, so each keystroke looks the IMEI up again. The text is
        ' passed as parameter @p0, not spliced into the SQL.
        Dim t = AccQuery("SELECT * FROM Bao_hanh WHERE Imei = @p0", {ImeiEdit.Text.Trim()})
        ' Cleared first so a status from the previous IMEI does not stay when nothing matches.
        QuantityLabel.Text = ""
        ' With no match, the other boxes keep whatever they held.
        If t.Rows.Count = 0 Then Return
        Dim r = t.Rows(0)
        CatalogCodeLookup.EditValue = r("Ma_vt") : BranchCodeLookup.EditValue = r("Ma_kho") : AccountCodeLookup.EditValue = r("Tk") : CustomerCodeLookup.EditValue = r("Ma_kh")
        OpeningStockEdit.Text = Convert.ToString(r("So_luong")) : InvoiceNumberEdit.Text = Convert.ToString(r("So_hd"))
        WarrantyContentMemo.Text = Convert.ToString(r("Noi_dung")) : NoteEdit.Text = Convert.ToString(r("Ghi_chu"))
        For Each d In Dates()
            ' d(0) is the date box and d(1) its column. A null column empties the box instead of
            ' keeping an old date.
            d(0).Text = If(IsDBNull(r(d(1))), "", AccDateText(CDate(r(d(1)))))
        Next
        ' AndAlso keeps CDate away from a null expiry. An expiry equal to the working date still
        ' counts as under warranty.
        Baohanh = Not IsDBNull(r("Han_bh")) AndAlso CDate(r("Han_bh")) >= G.Von_bang_ngay
        If Baohanh Then NgayBH = CDate(r("Han_bh"))
        QuantityLabel.Text = If(Baohanh, "Còn bảo hành đến " & AccDateText(NgayBH), "Hết bảo hành")
    End Sub

    ''' <summary>The next item: the boxes of the item emptied, the entry date kept.</summary>
    Private Sub NextItemButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Branch, account and entry date are not in this list, so they carry over to the next
        ' item.
        For Each c As Control In {ImeiEdit, OpeningStockEdit, InvoiceNumberEdit, ExportDateEdit, SaleDateEdit, WarrantyExpiryEdit, WarrantyContentMemo, NoteEdit, CatalogNameEdit, CustomerNameEdit}
            c.Text = ""
        Next
        CatalogCodeLookup.EditValue = Nothing : CustomerCodeLookup.EditValue = Nothing : QuantityLabel.Text = ""
        CatalogCodeLookup.Focus()
    End Sub

    ''' <summary>Writes the warranty of the IMEI (added, or changed when there); no IMEI, an item not in the catalog, or a date not dd/MM/yyyy is refused.</summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim imei = ImeiEdit.Text.Trim(), item = AccValue(CatalogCodeLookup)
        ' The IMEI box gets focus even when the item code is what failed.
        If imei = "" OrElse Not CatHas("dmvt", "Ma_vt = @p0", item) Then CatRefuse("Chưa nhập số IMEI hoặc mã hàng.") : ImeiEdit.Focus() : Return
        ' Blank date boxes are skipped by this check. The first filled box, in Dates() order, that
        ' CatDate cannot read stops the save.
        Dim bad = Dates().FirstOrDefault(Function(d) d(0).Text.Trim() <> "" AndAlso IsDBNull(CatDate(d(0))))
        If bad IsNot Nothing Then CatRefuse("Ngày không đúng dạng dd/MM/yyyy.") : bad(0).Focus() : Return
        ' Nine values line up with the first nine column names. The four dates from Dates() fill
        ' Ngay_nhap, Ngay_xuat, Ngay_ban and Han_bh in that order. Quantity goes through VcNum
        ' instead of the raw text.
        CatWrite("Bao_hanh", 1, {"Imei", "Ma_vt", "So_luong", "Ma_kho", "Tk", "So_hd", "Ma_kh", "Noi_dung", "Ghi_chu", "Ngay_nhap", "Ngay_xuat", "Ngay_ban", "Han_bh"},
                 New Object() {imei, item, VcNum(OpeningStockEdit), AccValue(BranchCodeLookup), AccValue(AccountCodeLookup), InvoiceNumberEdit.Text.Trim(), AccValue(CustomerCodeLookup),
                               WarrantyContentMemo.Text.Trim(), NoteEdit.Text.Trim()}.Concat(Dates().Select(Function(d) CatDate(d(0)))).ToArray())
        ' The grid is reloaded before the boxes are cleared, so the saved row is already listed.
        ShowRows()
        ' Reuses the next-item clearing, so the entry date, branch and account stay for the next
        ' entry.
        NextItemButton_Click(sender, e)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Enter brings a warranty back into the boxes to be changed; Delete removes it.</summary>
    Private Sub WarrantyGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        intRowHandle = WarrantyGridView.FocusedRowHandle
        ' Convert.ToString turns a missing cell into "", so an empty grid or a row with no IMEI
        ' falls out at the next check.
        Dim imei = Convert.ToString(WarrantyGridView.GetFocusedRowCellValue("Imei"))
        If imei = "" Then Return
        If e.KeyCode = Keys.Enter Then
            ' Setting the text runs ImeiEdit_EditValueChanged, which loads the stored warranty
            ' into the boxes.
            ImeiEdit.Text = imei
            ImeiEdit.Focus()
        ElseIf e.KeyCode = Keys.Delete AndAlso MsgBox("Xóa bảo hành " & imei & "?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Ok Then
            ' Removes every Bao_hanh row with this IMEI. The grid is then reloaded from the
            ' database.
            AccExec("DELETE FROM Bao_hanh WHERE Imei = @p0", imei)
            ShowRows()
        End If
    End Sub

    ''' <summary>Opens the item catalog (ProductEditForm); the items added are offered at once.</summary>
    Private Sub AddItemCodeButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' ShowDialog blocks until the catalog form closes, and Using disposes it afterwards.
        Using f As New ProductEditForm()
            f.ShowDialog(Me)
        End Using
        ' Runs only after the dialog closes, so items added there appear in the lookup.
        AccFill(CatalogCodeLookup, SqlMaterials)
    End Sub

    Private Sub CatalogCodeLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' Only Enter fetches the name and unit. Both are read from dmvt with the current
            ' lookup value.
            TenDM = VcText("SELECT Ten_vt FROM dmvt WHERE Ma_vt = @p0", AccValue(CatalogCodeLookup))
            CatalogNameEdit.Text = TenDM : UnitLabel.Text = VcText("SELECT Dvt FROM dmvt WHERE Ma_vt = @p0", AccValue(CatalogCodeLookup))
        End If
        ' Every key, Enter or not, is then passed to AccEnterTab.
        AccEnterTab(e)
    End Sub

    Private Sub BranchCodeLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Same pattern as the catalog lookup: Enter fills the branch name, then the key goes on to
        ' AccEnterTab.
        If e.KeyCode = Keys.Enter Then BranchNameEdit.Text = VcText("SELECT Ten_Kho FROM bDanhMucMaKhoHang WHERE MK_Kho = @p0", AccValue(BranchCodeLookup))
        AccEnterTab(e)
    End Sub

    Private Sub AccountCodeLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Account name comes from dmtk for the chosen account code.
        If e.KeyCode = Keys.Enter Then AccountNameEdit.Text = VcText("SELECT Ten_tk FROM dmtk WHERE Tk = @p0", AccValue(AccountCodeLookup))
        AccEnterTab(e)
    End Sub

    Private Sub CustomerCodeLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Customer name comes from dmkh for the chosen customer code.
        If e.KeyCode = Keys.Enter Then CustomerNameEdit.Text = VcText("SELECT ten_kh FROM dmkh WHERE Ma_kh = @p0", AccValue(CustomerCodeLookup))
        AccEnterTab(e)
    End Sub

    ''' <summary>
    ''' This and the KeyDown handlers below do nothing but hand the key to AccEnterTab.
    ''' </summary>
    Private Sub EntryDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub OpeningStockEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ExportDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub WarrantyExpiryEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub SaleDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub InvoiceNumberEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ImeiEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub WarrantyContentMemo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub NoteEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
End Class
