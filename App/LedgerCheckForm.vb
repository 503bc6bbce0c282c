Imports System.Data.SqlClient
''' <summary>
''' Recomputes or checks the stored month-end account balances for a month the user picks. Process
''' passes the balances BalancesAt derives for the month's last day to KeepBalances. Check builds an
''' in-memory table of discrepancies and shows it through AccReport, or a message when the table is
''' empty. The discrepancies are kept balances in So_du_tk that differ from the recomputed net, and
''' lines in Ct whose debit or credit account is absent from dmtk. Loi records whether the last
''' check found anything.
''' </summary>
Public NotInheritable Class LedgerCheckForm
    Dim CnChungtu As SqlConnection
    Dim Loi As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Only these handlers are attached here. Load and ExitButton use Handles instead, so
        ' adding them here too would run them twice.
        AddHandler Me.FormClosing, AddressOf LedgerCheckForm_FormClosing
        AddHandler Me.KeyDown, AddressOf LedgerCheckForm_KeyDown
        AddHandler ProgressBar.ValueChanged, AddressOf ProgressBar_ValueChanged
        AddHandler ProcessButton.Click, AddressOf ProcessButton_Click
        AddHandler Cmd_KiemTra.Click, AddressOf Cmd_KiemTra_Click
    End Sub

    Private Sub LedgerCheckForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        YearCombo.Items.AddRange(Enumerable.Range(G.Von_bang_ngay.Year - 2, 3).Cast(Of Object)().ToArray())
        ' The three years are Y-2, Y-1 and Y, where Y is the year of G.Von_bang_ngay, so index 2
        ' preselects Y itself.
        YearCombo.SelectedIndex = 2
        MonthCombo.Items.AddRange(Enumerable.Range(1, 12).Cast(Of Object)().ToArray())
        MonthCombo.SelectedIndex = G.Von_bang_ngay.Month - 1
        BalanceCheckOption.Checked = True : DebitTurnoverOption.Checked = True : CreditTurnoverOption.Checked = True
    End Sub


    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Dispose()
    End Sub

    Private Sub LedgerCheckForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        If CnChungtu IsNot Nothing Then CnChungtu.Dispose()
    End Sub

    Private Sub LedgerCheckForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    Private Sub ProgressBar_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ProgressBar.Refresh()
    End Sub

    ''' <summary>The last day of the month chosen.</summary>
    Private Function MonthEnd() As Date
        ' For February the first of the month plus one month gives 1 March, and minus one day
        ' gives 28 or 29 February.
        Return New Date(CInt(YearCombo.Text), MonthCombo.SelectedIndex + 1, 1).AddMonths(1).AddDays(-1)
    End Function

    ''' <summary>Process: the month-end balances kept again from the vouchers.</summary>
    Private Sub ProcessButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        KeepBalances(MonthEnd(), BalancesAt(MonthEnd(), "%", False))
        ProgressBar.Value = ProgressBar.Maximum
        VBMsg.Msg.Msg("Đã tính lại số dư cuối tháng", "FF")
    End Sub

    ''' <summary>Check: what does not balance in the month: kept balances that the vouchers no longer give, and lines of the month on a debit or credit account that is not in the chart; shown as a report.</summary>
    Private Sub Cmd_KiemTra_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim d = MonthEnd(), t As New DataTable
        For Each c In "Loai Tk So_ct".Split(" "c) : t.Columns.Add(c) : Next
        t.Columns.Add("So_giu", GetType(Decimal)) : t.Columns.Add("So_tinh", GetType(Decimal))
        If BalanceCheckOption.Checked Then
            ' Each value is the net debit-minus-credit balance kept for that date. ToDictionary
            ' throws if an account appears twice.
            Dim kept = AccQuery("SELECT Tk, Du_no - Du_co FROM So_du_tk WHERE Ngay = @p0", {d}).Rows.Cast(Of DataRow)().ToDictionary(Function(r) CStr(r(0)), Function(r) CDec(r(1)))
            Dim now = BalancesAt(d, "%", False).Rows.Cast(Of DataRow)().ToDictionary(Function(r) CStr(r("Tk")), Function(r) CDec(r("Du_no")) - CDec(r("Du_co")))
            ' With no kept rows for the date, the balance comparison is skipped rather than
            ' reporting every account.
            If kept.Count > 0 Then
                For Each tk In kept.Keys.Union(now.Keys).OrderBy(Function(k) k)
                    ' An account missing on one side counts as zero. A kept 500 with no recomputed
                    ' entry is reported as 500 against 0.
                    Dim a = If(kept.ContainsKey(tk), kept(tk), 0D), b = If(now.ContainsKey(tk), now(tk), 0D)
                    If a <> b Then t.Rows.Add("Số dư", tk, Nothing, a, b)
                Next
            End If
        End If
        ' Only the literals tk_no and tk_co can reach the SQL text below. An unticked side yields
        ' an empty string and is filtered out.
        For Each side In {If(DebitTurnoverOption.Checked, "tk_no", ""), If(CreditTurnoverOption.Checked, "tk_co", "")}.Where(Function(x) x <> "")
            For Each r As DataRow In AccQuery("SELECT " & side & ", so_ct, so_tien FROM Ct WHERE ngay_ct >= @p0 AND ngay_ct <= @p1 AND " & side & " NOT IN (SELECT Tk FROM dmtk) ORDER BY ngay_ct, so_ct", {New Date(d.Year, d.Month, 1), d}).Rows
                ' Voucher rows leave So_giu empty and put the line amount in So_tinh.
                t.Rows.Add(If(side = "tk_no", "TK nợ", "TK có") & " ngoài danh mục", r(0), r(1), Nothing, r(2))
            Next
        Next
        Loi = t.Rows.Count > 0
        ProgressBar.Value = ProgressBar.Maximum
        ' Returns before the report when nothing was found.
        If Not Loi Then VBMsg.Msg.Msg("Sổ cái cân đối, không có sai lệch", "FF") : Return
        AccReport("KIỂM TRA SỔ CÁI", "Tháng " & d.ToString("MM/yyyy"), t, "Loai|Kiểm tra|170", "Tk|Tài khoản|70", "So_ct|Chứng từ|80", "So_giu|Số dư đã giữ|110", "So_tinh|Theo chứng từ|110")
    End Sub
End Class
