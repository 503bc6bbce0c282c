Imports System.Data.SqlClient
''' <summary>
''' The designer part supplies the XtraForm base and the controls, and NotInheritable applies to the
''' whole combined class.
''' </summary>
Public NotInheritable Class ExportStockForm

    Private ConnectionString As SqlConnection
    Private da1 As SqlDataAdapter
    Private dt1 As DataTable
    Private StrSQL As String
    Dim StrPxh As String
    Dim StrPxdon As String
    Dim StrNgayXuat As String
    Dim StrNgayGhi As String
    Dim StrMadt As String
    Dim StrTendt As String
    Dim StrMadm As String
    Dim StrTentk As String
    Dim StrMatk As String
    Dim StrNo As String
    Dim StrCo As String
    Dim StrGhiChu As String
    Dim StrTenmh As String
    Dim StrMamh As String
    Dim Strsh As String
    Dim StrDvt As String
    Dim idx As Integer
    Dim RowView As DataRow
    Dim SLCK As Double
    Dim balamcu As Boolean

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached here, after InitializeComponent, because the controls are Nothing
        ' before that call. Each one is added once per form instance.
        AddHandler TotalExportText.KeyDown, AddressOf TotalExportText_KeyDown
        AddHandler TotalExportText.EditValueChanged, AddressOf TotalExportText_EditValueChanged
        AddHandler BatchGrid.KeyDown, AddressOf BatchGrid_KeyDown
        AddHandler SelectedTotalText.KeyDown, AddressOf SelectedTotalText_KeyDown
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler RefreshButton.Click, AddressOf RefreshButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler UnitPriceText.KeyDown, AddressOf UnitPriceText_KeyDown
        ' The lots in stock show as the form opens.
        AddHandler Load, AddressOf RefreshButton_Click
    End Sub

    ''' <summary>The lots in stock (LotStock), each with the quantity to issue from it (Sl_xuat, the only column to type in).</summary>
    Private Sub RefreshButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        dt1 = LotStock(G.Von_bang_ngay)
        For Each c As DataColumn In dt1.Columns : c.ReadOnly = True : Next
        dt1.Columns.Add("Sl_xuat", GetType(Decimal)).DefaultValue = 0D
        For Each r As DataRow In dt1.Rows : r("Sl_xuat") = 0D : Next
        BatchGrid.DataSource = dt1
        AccGridColumns(BatchGridView, LotColumns.Concat({"Sl_xuat|SL xuất|70"}).ToArray())
        StrMadm = "" : TotalExportText.Text = "" : ShowItem()
    End Sub

    ''' <summary>The item of the focused lot: its code, account, name and stock, and what is chosen of it.</summary>
    Private Sub ShowItem()
        RowView = If(dt1 IsNot Nothing AndAlso StrMadm = "", BatchGridView.GetFocusedDataRow(), RowView)
        If RowView IsNot Nothing AndAlso StrMadm = "" Then StrMadm = CStr(RowView("ma_vt")) : StrMatk = CStr(RowView("Tk")) : StrTenmh = If(RowView("Ten_vt"), "").ToString()
        Dim rows = ItemRows()
        SLCK = rows.Sum(Function(r) CDec(r("Sl_ton")))
        ItemCodeLabel.Text = "Mã vật tư: " & StrMadm : AccountCodeLabel.Text = "Tài khoản: " & StrMatk : ItemNameExportLabel.Text = "Tên vật tư: " & StrTenmh
        StockBalanceText.Text = SLCK.ToString()
        SelectedTotalText.Text = rows.Sum(Function(r) CDec(r("Sl_xuat"))).ToString()
        UnselectedQtyText.Text = (VcNum(TotalExportText) - VcNum(SelectedTotalText)).ToString()
    End Sub

    Private Function ItemRows() As List(Of DataRow)
        If dt1 Is Nothing Then Return New List(Of DataRow)
        Return dt1.Rows.Cast(Of DataRow)().Where(Function(r) CStr(r("ma_vt")) = StrMadm).ToList()
    End Function

    ''' <summary>Enter on a lot chooses its item (the other items' quantities are cleared); other keys leave the choice.</summary>
    Private Sub BatchGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode <> Keys.Enter Then Return
        StrMadm = "" : RowView = Nothing
        ShowItem()
        For Each r As DataRow In dt1.Rows
            If CStr(r("ma_vt")) <> StrMadm Then r("Sl_xuat") = 0D
        Next
        TotalExportText.Focus()
    End Sub

    ''' <summary>The quantity to issue goes to the item's lots, the oldest first (FIFO), each up to its stock.</summary>
    Private Sub TotalExportText_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If dt1 Is Nothing Then Return
        If StrMadm = "" Then ShowItem()
        Dim rest = VcNum(TotalExportText)
        For Each r In ItemRows()
            r("Sl_xuat") = Math.Min(rest, CDec(r("Sl_ton"))) : rest -= CDec(r("Sl_xuat"))
        Next
        ShowItem()
    End Sub

    Private Sub TotalExportText_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub SelectedTotalText_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub UnitPriceText_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' Saves the issue (PX voucher, on the working date): one line per lot chosen, debit 632, credit the lot's stock account,
    ''' at the price typed or else the lot's own average cost. A lot issued beyond its stock, or nothing chosen, is refused.
    ''' </summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ShowItem()
        Dim rows = dt1.Rows.Cast(Of DataRow)().Where(Function(r) CDec(r("Sl_xuat")) > 0).ToList()
        If rows.Count = 0 Then MsgBox("Chưa chọn lô để xuất.", MsgBoxStyle.Exclamation) : Return
        Dim over = rows.FirstOrDefault(Function(r) CDec(r("Sl_xuat")) > CDec(r("Sl_ton")))
        If over IsNot Nothing Then MsgBox("Lô " & CStr(over("so_lo")) & " chỉ còn " & CDec(over("Sl_ton")).ToString() & ".", MsgBoxStyle.Exclamation) : Return
        If VcLinesRefused(G.Von_bang_ngay, rows.Select(Function(r) CStr(r("Tk"))).Concat({"632"}).ToArray()) Then Return
        StrPxh = VcNextNumber("PX")
        VcSave("PX", StrPxh, rows.Select(Function(r) New Dictionary(Of String, Object) From {{"ngay_ct", G.Von_bang_ngay}, {"dien_giai", "Xuất kho theo lô " & CStr(r("so_lo"))},
            {"tk_no", "632"}, {"tk_co", r("Tk")}, {"ma_vt", r("ma_vt")}, {"ma_kho", r("ma_kho")}, {"so_lo", r("so_lo")}, {"so_luong", r("Sl_xuat")},
            {"so_tien", Math.Round(CDec(r("Sl_xuat")) * If(VcNum(UnitPriceText) > 0, VcNum(UnitPriceText), CDec(r("Gia"))), 0)}}).ToList())
        MsgBox("Đã lưu phiếu xuất " & StrPxh & ".", MsgBoxStyle.Information)
        RefreshButton_Click(sender, e)
    End Sub
End Class
