' Form for disposing of a fixed asset. It lists unsold assets from dmtaisan and shows the chosen
' one's accumulated depreciation to the sale date and its remaining cost. On Update it posts a TL
' voucher and marks the asset sold. ShowAsset fills every amount the save uses, so it reruns on
' Enter in the date box, when focus reaches UpdateButton, and inside the save. After a save,
' SaleForm_Load refills the combos, so the sold asset leaves the list.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.Data
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ColumnChooser
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win

Public Class SaleForm
    Dim connection As SqlConnection
    Public TentCode As String
    Public MatCode As String
    Public SaleId As String
    Public CustomerName As String
    Dim mode As Integer

    'DS
    Dim adapter As SqlDataAdapter

    Dim table As DataTable

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf SaleForm_Load
        AddHandler Me.FormClosing, AddressOf SaleForm_FormClosing
        AddHandler TentsText.KeyDown, AddressOf TentsText_KeyDown
        ' UpdateButton_Click1 is added before UpdateButton_Click, so it runs first and the sale
        ' amount is computed before the save writes it as Gia_ban.
        AddHandler UpdateButton.Click, AddressOf UpdateButton_Click1
        AddHandler UpdateButton.Enter, AddressOf UpdateButton_Enter
        AddHandler UpdateButton.Click, AddressOf UpdateButton_Click
        AddHandler MatsCombo.KeyDown, AddressOf MatsCombo_KeyDown
        AddHandler RemainingValueEditor.KeyDown, AddressOf RemainingValueEditor_KeyDown
        AddHandler KhlkEditor.KeyDown, AddressOf KhlkEditor_KeyDown
        AddHandler UnitPriceEditor.KeyDown, AddressOf UnitPriceEditor_KeyDown
        AddHandler TxtNgayBan.KeyDown, AddressOf TxtNgayBan_KeyDown
        AddHandler HmAccountCombo.KeyDown, AddressOf HmAccountCombo_KeyDown
        AddHandler CpAccountCombo.KeyDown, AddressOf CpAccountCombo_KeyDown
        AddHandler TsAccountCombo.KeyDown, AddressOf TsAccountCombo_KeyDown
        AddHandler UnitEditor.KeyDown, AddressOf UnitEditor_KeyDown
        AddHandler TotalVndEditor.KeyDown, AddressOf TotalVndEditor_KeyDown
        AddHandler UnitPriceVndEditor.KeyDown, AddressOf UnitPriceVndEditor_KeyDown
        AddHandler QuantityEditor.KeyDown, AddressOf QuantityEditor_KeyDown
    End Sub


    Private Sub SaleForm_Load(sender As Object, e As EventArgs)
        ' Only assets with no Ngay_ban are listed, so a sold asset drops out of the choice.
        CatCombo(MatsCombo, "SELECT Ma_ts, Ten_ts FROM dmtaisan WHERE Ngay_ban IS NULL ORDER BY Ma_ts")
        For Each c In {HmAccountCombo, CpAccountCombo, TsAccountCombo}
            CatCombo(c, SqlAccounts)
        Next
        TxtNgayBan.Value = G.Von_bang_ngay
        ' Both statements after Then belong to the single-line If, so ShowAsset runs only when the
        ' caller set MatCode before the form loads.
        If MatCode <> "" Then MatsCombo.Text = MatCode : ShowAsset()
    End Sub

    Private Sub SaleForm_FormClosing(sender As Object, e As FormClosingEventArgs)
        If connection IsNot Nothing Then connection.Close()
    End Sub

    ''' <summary>The asset chosen: its depreciation to the sale date and what is left of its cost; with its name, unit, quantity and accounts when asked (or none is shown yet).</summary>
    Private Sub ShowAsset(Optional ByVal all As Boolean = True)
        ' When the typed code matches no asset row, the form is left unchanged.
        Dim r = TsRow(MatsCombo.Text)
        If r Is Nothing Then Return
        ' With all False, a name already shown keeps the user's edits to name, unit, quantity and
        ' accounts while the amounts refresh.
        If all OrElse TentsText.Text = "" Then
            TentsText.Text = CStr(r("Ten_ts")) : UnitEditor.Text = Convert.ToString(r("Dvt")) : QuantityEditor.Value = r("So_luong")
            ' The depreciation account falls back to 214 when the asset has none.
            TsAccountCombo.Text = Convert.ToString(r("Tk_ts")) : HmAccountCombo.Text = If(Convert.ToString(r("Tk_kh")) = "", "214", CStr(r("Tk_kh"))) : CpAccountCombo.Text = "811"
        End If
        KhlkEditor.Value = TsAccumulated(r, TxtNgayBan.Value.Date)
        ' Example: cost 120,000,000 with 45,000,000 accumulated leaves 75,000,000.
        RemainingValueEditor.Value = CDec(r("Nguyen_gia")) - CDec(KhlkEditor.Value)
    End Sub

    Private Sub UpdateButton_Enter(sender As Object, e As EventArgs)
        ' Recomputes the amounts as focus reaches the button, so a changed sale date is reflected
        ' before the click.
        ShowAsset(False)
    End Sub

    ''' <summary>The sale's amount from the quantity and the unit price in VND, when one is typed.</summary>
    Private Sub UpdateButton_Click1(sender As Object, e As EventArgs)
        ' Example: 2 × 15,000,000 gives 30,000,000. A zero unit price leaves a typed total as it
        ' is.
        If CDec(UnitPriceVndEditor.Value) <> 0 Then TotalVndEditor.Value = CDec(QuantityEditor.Value) * CDec(UnitPriceVndEditor.Value)
    End Sub

    ''' <summary>
    ''' Disposes of the asset on the sale date: voucher TL takes its cost off the asset account, the depreciation to the depreciation
    ''' account and what is left to the expense account (811); the asset is marked sold, with the date and the sale's amount.
    ''' Refused: no asset, one already sold, an account the chart lacks, a locked month.
    ''' </summary>
    Private Sub UpdateButton_Click(sender As Object, e As EventArgs)
        Dim r = TsRow(MatsCombo.Text), d = TxtNgayBan.Value.Date, tkTs = TsAccountCombo.Text.Trim()
        ' Refuses when no asset is chosen, or when Ngay_ban is already set, naming the earlier
        ' sale date; r is tested for Nothing before r("Ngay_ban") is read.
        If VcRefused(If(r Is Nothing, "Chưa chọn tài sản.", If(IsDBNull(r("Ngay_ban")), "", "Tài sản này đã bán ngày " & AccDateText(CDate(r("Ngay_ban"))) & "."))) Then Return
        ' Amounts are recomputed for date d, so the posted lines match the sale date.
        ShowAsset(False)
        If VcLinesRefused(d, HmAccountCombo.Text.Trim(), CpAccountCombo.Text.Trim(), tkTs) Then Return
        ' Each line debits the given account and credits the asset account tkTs, so the voucher's
        ' lines together take the cost off the asset.
        Dim line = Function(tk As String, amount As Object) New Dictionary(Of String, Object) From {{"ngay_ct", d}, {"kieu_ct", "Thanh lý TSCĐ"},
            {"dien_giai", "Thanh lý " & CStr(r("Ma_ts")) & " - " & TentsText.Text}, {"tk_no", tk}, {"tk_co", tkTs}, {"so_tien", amount}}
        ' Zero lines are dropped: an asset with no depreciation posts only the expense line, a
        ' fully depreciated one only the depreciation line. With 45,000,000 accumulated on a cost
        ' of 120,000,000, it posts 45,000,000 and 75,000,000.
        VcSave("TL", VcNextNumber("TL"), {line(HmAccountCombo.Text.Trim(), KhlkEditor.Value), line(CpAccountCombo.Text.Trim(), RemainingValueEditor.Value)}.Where(Function(l) CDec(l("so_tien")) <> 0))
        ' The arguments follow @p0, @p1 and @p2 in order: code, sale date, sale amount.
        AccExec("UPDATE dmtaisan SET Ngay_ban = @p1, Gia_ban = @p2 WHERE Ma_ts = @p0", r("Ma_ts"), d, TotalVndEditor.Value)
        ' Reloading refreshes the lists, so the sold asset can no longer be picked.
        SaleForm_Load(sender, e)
    End Sub

    Private Sub MatsCombo_KeyDown(sender As Object, e As KeyEventArgs)
        ' Enter on the asset code refills every field, overwriting edited names and accounts.
        If e.KeyCode = Keys.Enter Then ShowAsset()
        AccEnterTab(e)
    End Sub

    Private Sub TxtNgayBan_KeyDown(sender As Object, e As KeyEventArgs)
        ' Enter on the date refreshes only the amounts.
        If e.KeyCode = Keys.Enter Then ShowAsset(False)
        AccEnterTab(e)
    End Sub

    ''' <summary>
    ''' These editors only pass their keys on to AccEnterTab.
    ''' </summary>
    Private Sub TentsText_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub RemainingValueEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub KhlkEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub UnitPriceEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub HmAccountCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CpAccountCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TsAccountCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub UnitEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TotalVndEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub UnitPriceVndEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub QuantityEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        ' Closing raises SaleForm_FormClosing, which closes any connection held.
        Me.Close()
    End Sub
End Class
