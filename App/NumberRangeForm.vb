' Renumbers the vouchers in Ct for a range of months in the year of G.Von_bang_ngay. Each voucher
' type's vouchers get consecutive four-digit numbers in order of first date. Both month editors
' start at the current month. The numbers are written in two passes: each voucher first gets its
' new number with a "~" prefix, then one update strips the prefix.
Option Strict Off
Option Explicit On

Public NotInheritable Class NumberRangeForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        AddHandler Me.FormClosed, AddressOf Form_FormClosed
        AddHandler Me.Load, AddressOf Form_Load
        AddHandler Me.OkButton.Click, AddressOf OkButton_Click
        AddHandler Me.CancelButton.Click, AddressOf CancelButton_Click
        AddHandler Me.ToNumberEditor.KeyDown, AddressOf ToNumberEditor_KeyDown
        AddHandler Me.FromNumberEditor.KeyDown, AddressOf FromNumberEditor_KeyDown
        AddHandler Me.ProgressBar.Enter, AddressOf ProgressBar_Enter
    End Sub

    ''' <summary>
    ''' An ADODB connection that is closed on form close when its State is not closed (0).
    ''' </summary>
    Private connMain As ADODB.Connection


    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs)
        FromNumberEditor.Value = G.Von_bang_ngay.Month : ToNumberEditor.Value = G.Von_bang_ngay.Month
    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If connMain IsNot Nothing AndAlso connMain.State <> 0 Then connMain.Close()
    End Sub

    ''' <summary>The vouchers (Ct) of the months chosen in the working year, numbered again per voucher type (ma_ct) in date order: ma_ct and four digits. Months outside 1..12 or in reverse order are refused.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim m1 = CInt(FromNumberEditor.Value), m2 = CInt(ToNumberEditor.Value)
        ' Because m1 <= m2 is also required, these three tests keep both months within 1..12; 3..5
        ' passes, 6..4 is refused.
        If m1 < 1 OrElse m2 > 12 OrElse m1 > m2 Then
            MsgBox("Khoảng tháng không hợp lệ.", MsgBoxStyle.Exclamation)
            Return
        End If
        ' d2 is the first day after month m2, so the range is half-open: for 3..5 it is 1 March up
        ' to but not including 1 June; for 12 it rolls into the next January.
        Dim d1 = New Date(G.Von_bang_ngay.Year, m1, 1), d2 = New Date(G.Von_bang_ngay.Year, m2, 1).AddMonths(1)
        ' Grouping gives one row per voucher even if it has several lines.
        Dim t = AccQuery("SELECT ma_ct, so_ct FROM Ct WHERE ngay_ct >= @p0 AND ngay_ct < @p1 GROUP BY ma_ct, so_ct ORDER BY ma_ct, MIN(ngay_ct), so_ct", {d1, d2})
        ' Max keeps the bar's maximum at least 1 when no voucher is found.
        ProgressBar.Maximum = Math.Max(t.Rows.Count, 1) : ProgressBar.Value = 0
        Dim n = 0, last = ""
        For Each r As DataRow In t.Rows
            ' Rows are sorted by ma_ct, so the counter restarts at 1 with each new type; the third
            ' "PT" voucher becomes PT0003.
            n = If(CStr(r("ma_ct")) = last, n + 1, 1) : last = CStr(r("ma_ct"))
            ' The "~" keeps a new number from matching an old number not yet processed; the date
            ' bounds leave equal numbers in other months alone.
            AccExec("UPDATE Ct SET so_ct = @p0 WHERE ma_ct = @p1 AND so_ct = @p2 AND ngay_ct >= @p3 AND ngay_ct < @p4", "~" & last & n.ToString("0000"), last, r("so_ct"), d1, d2)
            ProgressBar.Value += 1
        Next
        ' This drops the first character of every number in Ct that starts with "~".
        AccExec("UPDATE Ct SET so_ct = SUBSTRING(so_ct, 2, 50) WHERE so_ct LIKE '~%'")
        MsgBox("Đã đánh lại số " & t.Rows.Count & " chứng từ.", MsgBoxStyle.Information)
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub ToNumberEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Enter in the last editor moves focus to OK; in the first it tabs onward.
        If e.KeyCode = Keys.Enter Then OkButton.Focus()
    End Sub

    Private Sub FromNumberEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        OkButton.Focus()
    End Sub
End Class
