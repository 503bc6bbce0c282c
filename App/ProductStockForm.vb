' Builds a sales quotation in memory and then writes it to the database. Choosing a customer, a
' stock account and a product fills in their names. It also reads the product's stock from the
' ledger. Each added line goes into a table that works out its own shortfall. Lines can be
' recalled into the fields or deleted. Saving numbers the quotation, writes a header and one
' detail row per line, and stops the close prompt until another line is added.
Imports System.Data.SqlTypes
Imports System.Math
Imports System.Data.SqlClient


Public NotInheritable Class ProductStockForm
    Private ket_noi As SqlConnection
    ''' <summary>
    ''' tbl_HH holds the chosen product's name and unit. It is Nothing after the fields are cleared,
    ''' and an add then is refused.
    ''' </summary>
    Private da_HH As SqlDataAdapter, tbl_HH As DataTable
    Private tbl_Grid_HH As DataTable
    Private ViTri As Integer, ViTri_Grid As Integer
    ''' <summary>
    ''' Mahangban is the product code read on the last Enter in CategoryLookUp.
    ''' </summary>
    Private Kho As String, Macn As String, Mahangban As String
    Private Ma_Tk_No As String, Ma_Tk_Co As String, Ma_Tk_Thue As String
    ''' <summary>
    ''' property_access is the stock from the last ShowStock call, and it becomes a new line's
    ''' Ton_kho.
    ''' </summary>
    Private property_access As Double, sl_baogia As Double, dg_xuat As Double
    ''' <summary>
    ''' thoat_form is False after a line is added and True after a save. FormClosing asks only while
    ''' it is False and lines exist.
    ''' </summary>
    Private thoat_form As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosing, AddressOf ProductStockForm_FormClosing
        AddHandler Me.Load, AddressOf ProductStockForm_Load
        AddHandler StockEdit.KeyDown, AddressOf StockEdit_KeyDown
        AddHandler StockEdit.Enter, AddressOf StockEdit_Enter
        AddHandler NextButton.Click, AddressOf NextButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler StockGrid.KeyDown, AddressOf StockGrid_KeyDown
        AddHandler CategoryLookUp.KeyDown, AddressOf CategoryLookUp_KeyDown
        AddHandler TpnLookUp.KeyDown, AddressOf TpnLookUp_KeyDown
        AddHandler VendorStockEdit.KeyDown, AddressOf VendorStockEdit_KeyDown
        AddHandler VendorStockEdit.Enter, AddressOf VendorStockEdit_Enter
        AddHandler AccountLookUp.KeyDown, AddressOf AccountLookUp_KeyDown
        AddHandler ExportPriceEdit.KeyDown, AddressOf ExportPriceEdit_KeyDown
        AddHandler ExportPriceEdit.Enter, AddressOf ExportPriceEdit_Enter
        AddHandler AddItemButton.Click, AddressOf AddItemButton_Click
    End Sub

    ''' <summary>The customers, stock accounts (156 first) and products to choose from, and the quotation's empty lines.</summary>
    Private Sub ProductStockForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(TpnLookUp, SqlPartners) : AccFill(AccountLookUp, SqlAccounts) : AccFill(CategoryLookUp, SqlMaterials)
        ' Account 156 starts selected with its name. No stock is read until a product is chosen.
        AccountLookUp.EditValue = "156" : AccountNameEdit.Text = VcText("SELECT Ten_tk FROM dmtk WHERE Tk = @p0", "156")
        tbl_Grid_HH = New DataTable()
        ' Each spec splits on the bar. "S" makes a String column and "D" a Decimal one, so
        ' "Ton_kho|D" gives a Decimal Ton_kho.
        For Each c In {"Ma_vt|S", "Ten_vt|S", "Dvt|S", "Ton_kho|D", "So_luong|D", "Don_gia|D", "Thanh_tien|D"}
            tbl_Grid_HH.Columns.Add(c.Split("|"c)(0), If(c.EndsWith("S"), GetType(String), GetType(Decimal)))
        Next
        ' An expression column, recomputed whenever quantity or stock changes. Quantity 10 against
        ' stock 7 gives 3; quantity 5 gives 0.
        tbl_Grid_HH.Columns.Add("Thieu", GetType(Decimal), "IIF(So_luong > Ton_kho, So_luong - Ton_kho, 0)")
        CatGrid(StockGrid, tbl_Grid_HH, "Ma_vt|Sản phẩm", "Ten_vt|Tên", "Dvt|ĐVT", "Ton_kho|Tồn kho", "So_luong|SL báo giá", "Don_gia|Giá xuất", "Thanh_tien|Thành tiền", "Thieu|Thiếu")
    End Sub

    ''' <summary>The product's stock on the stock account at the working date, from the ledger's quantities.</summary>
    Private Sub ShowStock()
        ' Debit minus credit quantities up to and including the working date, over every account
        ' starting with the chosen one, so 156 also takes 1561. ISNULL turns "no rows" into 0, so
        ' Rows(0) is always there.
        Dim t = AccQuery("SELECT ISNULL(SUM(Sl_no - Sl_co), 0) FROM v_so_cai WHERE Tk LIKE @p0 AND ma_vt = @p1 AND ngay_ct <= @p2", {AccValue(AccountLookUp) & "%", Mahangban, G.Von_bang_ngay})
        property_access = CDbl(t.Rows(0)(0)) : VendorStockEdit.Text = property_access.ToString()
    End Sub

    Private Sub TpnLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Only Enter fetches the name, but AccEnterTab runs for every key.
        If e.KeyCode = Keys.Enter Then txt_tendtpn.Text = VcText("SELECT Ten_dtpn FROM dmdtpn WHERE Ma_dtpn = @p0", AccValue(TpnLookUp))
        AccEnterTab(e)
    End Sub

    Private Sub AccountLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' In a single-line If the statements after the colon also belong to Then, so ShowStock
        ' runs only on Enter.
        If e.KeyCode = Keys.Enter Then AccountNameEdit.Text = VcText("SELECT Ten_tk FROM dmtk WHERE Tk = @p0", AccValue(AccountLookUp)) : ShowStock()
        AccEnterTab(e)
    End Sub

    ''' <summary>A product chosen brings its name, unit and stock.</summary>
    Private Sub CategoryLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Mahangban = AccValue(CategoryLookUp)
            tbl_HH = AccQuery("SELECT Ten_vt, Dvt FROM dmvt WHERE Ma_vt = @p0", {Mahangban})
            ' An unknown code leaves tbl_HH empty with blank name and unit, which AddItemButton
            ' refuses.
            CategoryNameEdit.Text = If(tbl_HH.Rows.Count = 0, "", tbl_HH.Rows(0)(0).ToString())
            UnitLabel.Text = If(tbl_HH.Rows.Count = 0, "", tbl_HH.Rows(0)(1).ToString() & ", tồn")
            ShowStock()
        End If
        AccEnterTab(e)
    End Sub

    Private Sub StockEdit_Enter(ByVal sender As Object, ByVal e As EventArgs)
        StockEdit.SelectAll()
    End Sub

    Private Sub StockEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VendorStockEdit_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Stock is re-read each time this field gets focus, so a changed account shows at once.
        ShowStock()
    End Sub

    Private Sub VendorStockEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ExportPriceEdit_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ExportPriceEdit.SelectAll()
    End Sub

    ''' <summary>Enter on the price adds the line.</summary>
    Private Sub ExportPriceEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Going through the button keeps one set of checks for both ways of adding.
        If e.KeyCode = Keys.Enter Then AddItemButton.PerformClick()
    End Sub

    ''' <summary>The product with its stock, quantity and price joins the quotation (in place of its line there); a product not in the catalog, or no quantity, is refused.</summary>
    Private Sub AddItemButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Val gives 0 for blank or non-numeric text. A blank quantity is refused below, while a
        ' blank price passes as 0.
        sl_baogia = Val(StockEdit.Text) : dg_xuat = Val(ExportPriceEdit.Text)
        If tbl_HH Is Nothing OrElse tbl_HH.Rows.Count = 0 OrElse sl_baogia <= 0 Then CatRefuse("Chưa chọn sản phẩm hoặc số lượng.") : Return
        ' Re-read so the line carries the stock as it is now.
        ShowStock()
        ' Any earlier line for the product goes first, keeping one line per product. Single quotes
        ' are doubled so an apostrophe in a code stays part of the literal. Select returns an
        ' array, so removing rows does not upset the loop.
        For Each r In tbl_Grid_HH.Select("Ma_vt = '" & Mahangban.Replace("'", "''") & "'")
            tbl_Grid_HH.Rows.Remove(r)
        Next
        ' Thanh_tien is quantity times price, for example 4 × 25000 = 100000.
        tbl_Grid_HH.Rows.Add(Mahangban, tbl_HH.Rows(0)(0), tbl_HH.Rows(0)(1), property_access, sl_baogia, dg_xuat, sl_baogia * dg_xuat)
        thoat_form = False
        ' Clears the fields and puts focus back on the product for the next line.
        NextButton_Click(sender, e)
    End Sub

    Private Sub NextButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        CategoryLookUp.EditValue = Nothing : CategoryNameEdit.Text = "" : UnitLabel.Text = "" : VendorStockEdit.Text = "" : StockEdit.Text = "" : ExportPriceEdit.Text = ""
        tbl_HH = Nothing
        CategoryLookUp.Focus()
    End Sub

    ''' <summary>Enter takes the line in focus back to the fields; Delete takes it out.</summary>
    Private Sub StockGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim r = StockGridView.GetFocusedDataRow()
        If r Is Nothing Then Return
        If e.KeyCode = Keys.Enter Then
            ' Rerunning the product lookup refreshes name, unit and stock. Adding again then
            ' replaces this line.
            CategoryLookUp.EditValue = r("Ma_vt") : CategoryLookUp_KeyDown(CategoryLookUp, New KeyEventArgs(Keys.Enter))
            StockEdit.Text = r("So_luong").ToString() : ExportPriceEdit.Text = r("Don_gia").ToString()
        ElseIf e.KeyCode = Keys.Delete Then
            tbl_Grid_HH.Rows.Remove(r)
        End If
    End Sub

    ''' <summary>The quotation (BG, numbered on) for the customer at the working date, with its lines; no customer or no line is refused.</summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Macn = AccValue(TpnLookUp)
        ' The customer must exist in dmdtpn.
        If Not CatHas("dmdtpn", "Ma_dtpn = @p0", Macn) OrElse tbl_Grid_HH.Rows.Count = 0 Then CatRefuse("Chưa chọn khách hàng hoặc sản phẩm.") : Return
        ' The number is the count of BG headers plus one: 41 existing headers give BG00042.
        ViTri = CInt(AccQuery("SELECT COUNT(*) FROM BP_CHUNG_TU WHERE ma_ct = 'BG'", {}).Rows(0)(0)) + 1
        Dim so = "BG" & ViTri.ToString("00000")
        ' @p0 fills both SC and so_ct, and each detail row repeats it in SC and So_trang_lq as the
        ' link.
        AccExec("INSERT INTO BP_CHUNG_TU (SC, ma_ct, so_ct, ngay_ct, ma_dt) VALUES (@p0, 'BG', @p0, @p1, @p2)", so, G.Von_bang_ngay, Macn)
        ' The field ViTri_Grid serves as the loop counter.
        For ViTri_Grid = 0 To tbl_Grid_HH.Rows.Count - 1
            Dim r = tbl_Grid_HH.Rows(ViTri_Grid)
            AccExec("INSERT INTO BP_BH_CHI_TIET (SC, Ma_ct_lq, So_trang_lq, ma_vt, ten_vt, so_luong, don_gia, thanh_tien) VALUES (@p0, 'BG', @p0, @p1, @p2, @p3, @p4, @p5)", so, r("Ma_vt"), r("Ten_vt"), r("So_luong"), r("Don_gia"), r("Thanh_tien"))
        Next
        ' The grid stays filled, so saving again writes another quotation under the next number.
        thoat_form = True
        MsgBox("Đã lưu báo giá " & so & ".", MsgBoxStyle.Information)
    End Sub

    ''' <summary>Lines not saved are said before the form closes.</summary>
    Private Sub ProductStockForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        If Not thoat_form AndAlso tbl_Grid_HH IsNot Nothing AndAlso tbl_Grid_HH.Rows.Count > 0 Then
            ' Closing is cancelled unless the answer is Yes.
            e.Cancel = MsgBox("Báo giá chưa lưu. Thoát?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes
        End If
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Close raises FormClosing, so this button asks the same question about unsaved lines.
        Close()
    End Sub
End Class

