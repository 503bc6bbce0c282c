''' <summary>
''' Lets the user pick an account, a period and print options, then prints that account's general
''' ledger through shared Acc helpers. Load fills the account lookup, sets every option to its first
''' entry and initialises the period, and changing the month resets the from and to dates. Printing
''' checks the account and period, builds the ledger table, can collapse it per day and offset
''' account, and passes it to the report.
''' </summary>
Public NotInheritable Class AccountReportForm

    ' No constructor wires these: the form's WithEvents controls do, through Handles.
    Private Sub AccountReportForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        AccFill(AccountLookUp, SqlAccounts)
        OptLoaiTien.SelectedIndex = 0 : LanguageOption.SelectedIndex = 0 : CacheGroupOption.SelectedIndex = 0
        AccInitPeriod(MonthComboBox, FromDateEdit, ToDateEdit, PrintDateEdit)
    End Sub

    Private Sub AccountReportForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Key_F(Me, e)
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthComboBox.SelectedIndexChanged
        AccSetMonth(MonthComboBox, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    ''' <summary>Print: the account's general ledger, voucher by voucher or summed per day and offset account.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintButton.Click
        Dim tk = AccValue(AccountLookUp)
        ' With no account chosen, no query runs.
        If tk = "" Then MsgBox("Chưa chọn tài khoản.", MsgBoxStyle.Exclamation) : Return
        Dim d1, d2 As Date, a As New List(Of Object)
        ' Printing stops whenever BookPeriod returns False.
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, d1, d2, Nothing) Then Return
        ' The trailing "%" matches the account and every sub-account by prefix, so "131" also
        ' takes "1311"; the pattern goes through AccArg and list a, not into the SQL text.
        Dim t = AccLedger(d1, d2, " AND s.Tk LIKE " & AccArg(a, tk & "%"), a, OptLoaiTien.SelectedIndex = 1, True)
        If CacheGroupOption.SelectedIndex = 1 Then
            ' One row per day and offset account; the opening and total rows stay.
            Dim g = t.Clone()
            g.ImportRow(t.Rows(0))
            ' Skip(1) and Take(Count - 2) leave out the opening and total rows; each key joins the
            ' date as yyyyMMdd, "|" and the offset account.
            For Each k In t.Rows.Cast(Of DataRow)().Skip(1).Take(t.Rows.Count - 2).GroupBy(Function(r) CDate(r("ngay_ct")).ToString("yyyyMMdd") & "|" & r("Tk_du").ToString())
                Dim r = g.Rows.Add()
                r("ngay_ct") = k.First()("ngay_ct") : r("Tk_du") = k.First()("Tk_du") : r("dien_giai") = "Cộng ngày"
                ' The debit and credit columns are summed, but the balance is copied from the
                ' group's last row.
                r("Ps_no") = k.Sum(Function(x) CDec(x("Ps_no"))) : r("Ps_co") = k.Sum(Function(x) CDec(x("Ps_co"))) : r("Du") = k.Last()("Du")
            Next
            g.ImportRow(t.Rows(t.Rows.Count - 1))
            t = g
        End If
        ' LanguageOption index 1 picks the English title; each column is given as
        ' "field|header|width".
        AccReport(If(LanguageOption.SelectedIndex = 1, "GENERAL LEDGER", "SỔ CÁI TÀI KHOẢN"), AccPeriod(d1, d2, AccDate(PrintDateEdit), " - TK " & tk), t,
                  "ngay_ct|Ngày|70", "so_ct|Số CT|100", "dien_giai|Diễn giải|220", "Tk_du|TK ĐƯ|50", "Ps_no|Phát sinh nợ|90", "Ps_co|Phát sinh có|90", "Du|Số dư|90")
    End Sub
End Class
