''' <summary>
''' Builds and prints one item's stock ledger for a chosen period. Load fills the item lookup and
''' the period controls, and picking a month resets the date range. Print needs an item and a period
''' that BookPeriod accepts. It then gets the ledger table from AccLedger, can fold each day's
''' entries into one row, and hands the table to AccReport.
''' </summary>
Public NotInheritable Class AccountReportForm2
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ' The constructor wires nothing: the form's WithEvents controls do, through Handles.
    Private Sub AccountReportForm2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        AccFill(MaterialLookUp, SqlMaterials)
        ' Index 1 of each group is the alternative: Print passes the currency choice to AccLedger
        ' and uses it to pick the English title.
        CurrencyRadio.SelectedIndex = 0 : LanguageRadio.SelectedIndex = 0
        AccInitPeriod(MonthCombo, FromDateEdit, ToDateEdit, txt_ngay_in)
    End Sub

    Private Sub AccountReportForm2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Key_F(Me, e)
    End Sub

    Private Sub MonthCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthCombo.SelectedIndexChanged
        AccSetMonth(MonthCombo, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    ''' <summary>Print: the item's ledger (quantities and amounts in and out, with the stock's value), merged per day if asked.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintButton.Click
        Dim vt = AccValue(MaterialLookUp)
        If vt = "" Then MsgBox("Chưa chọn vật tư.", MsgBoxStyle.Exclamation) : Return
        Dim d1, d2 As Date, a As New List(Of Object)
        ' A false result stops the print; otherwise d1 and d2 hold the period.
        If Not BookPeriod(FromDateEdit, ToDateEdit, txt_ngay_in, d1, d2, Nothing) Then Return
        ' The item's stock accounts are those it is debited to (receipts).
        Dim w = " AND s.ma_vt = " & AccArg(a, vt) & " AND s.Tk IN (SELECT tk_no FROM Ct WHERE ma_vt = " & AccArg(a, vt) & ")"
        Dim t = AccLedger(d1, d2, w, a, CurrencyRadio.SelectedIndex = 1, True, If(MergeCheck.Checked, "s.ngay_ct", "s.ngay_ct, s.so_ct"))
        If MergeCheck.Checked Then
            ' The first and last rows stay out of grouping: with 6 rows, only rows 2 to 5 are
            ' grouped by date.
            For Each k In t.Rows.Cast(Of DataRow)().Skip(1).Take(t.Rows.Count - 2).GroupBy(Function(r) CDate(r("ngay_ct"))).ToList()
                Dim f = k.First()
                f("Sl_no") = k.Sum(Function(x) CDec(x("Sl_no"))) : f("Sl_co") = k.Sum(Function(x) CDec(x("Sl_co"))) : f("Ps_no") = k.Sum(Function(x) CDec(x("Ps_no"))) : f("Ps_co") = k.Sum(Function(x) CDec(x("Ps_co")))
                ' The balance is taken from the day's last entry.
                f("Du") = k.Last()("Du") : f("so_ct") = DBNull.Value : f("dien_giai") = "Cộng ngày"
                For Each x In k.Skip(1) : t.Rows.Remove(x) : Next
            Next
        End If
        Dim last = t.Rows(t.Rows.Count - 1)
        ' The quantity totals are recomputed with Compute, so they reflect the table after any
        ' merge.
        last("Sl_no") = t.Compute("SUM(Sl_no)", "") : last("Sl_co") = t.Compute("SUM(Sl_co)", "")
        AccReport(If(LanguageRadio.SelectedIndex = 1, "STOCK LEDGER", "SỔ CHI TIẾT VẬT TƯ"), AccPeriod(d1, d2, AccDate(txt_ngay_in), " - " & vt), t, StockLedgerColumns)
    End Sub
End Class
