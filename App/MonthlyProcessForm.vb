' Month-end closing screen: choosing a month fills a from–to range in the year of G.Von_bang_ngay,
' and the process button posts one KC voucher per non-zero account movement in that range. The
' default option fills in the intermediate and finished-goods account codes.
Imports Infragistics.Win.UltraWinGrid
Public NotInheritable Class MonthlyProcessForm

    Private Sub MonthlyProcessForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        cboThang.Items.AddRange(Enumerable.Range(1, 12).Select(Function(m) New Infragistics.Win.ValueListItem(m, CStr(m))).ToArray())
        cboThang.Value = G.Von_bang_ngay.Month
        DefaultOptionCheck.Checked = True
    End Sub

    Private Sub cboThang_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboThang.SelectionChanged
        ' AddMonths(1).AddDays(-1) always lands on the month's last day, so month 2 of a leap year
        ' gives days 1 to 29.
        DateFromEditor.DateTime = New Date(G.Von_bang_ngay.Year, CInt(cboThang.Value), 1)
        DateToEditor.DateTime = DateFromEditor.DateTime.AddMonths(1).AddDays(-1)
    End Sub

    Private Sub DefaultOptionCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DefaultOptionCheck.CheckedChanged
        ' The colon keeps both assignments inside the single-line If, so unchecking leaves both
        ' texts unchanged.
        If DefaultOptionCheck.Checked Then IntermediateAccountEditor.Text = "154" : Txt_thanh_pham.Text = "155"
    End Sub

    ''' <summary>
    ''' Month-end: the period's costs on 621, 622 and 627 closed to the work-in-progress account, and that
    ''' account's movement of the period to finished goods, by vouchers KC on the last day. No accounts, or
    ''' a locked month, is refused.
    ''' </summary>
    Private Sub ProcessButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ProcessButton.Click
        Dim wip = IntermediateAccountEditor.Text.Trim(), tp = Txt_thanh_pham.Text.Trim(), d1 = DateFromEditor.DateTime.Date, d2 = DateToEditor.DateTime.Date
        If wip = "" OrElse tp = "" Then MsgBox("Chưa nhập tài khoản dở dang và thành phẩm.", MsgBoxStyle.Exclamation) : Return
        If MonthLocked(d2) Then MsgBox("Tháng đã khóa.", MsgBoxStyle.Exclamation) : Return
        Dim n = 0
        ' Each pair is (source, target), and LIKE with a trailing % also picks up sub-accounts of
        ' the source.
        For Each pair In {({"621", wip}), ({"622", wip}), ({"627", wip}), ({wip, tp})}
            ' The net is debits minus credits over the range, for example debit 100 and credit 30
            ' give 70.
            Dim net = CDec(AccQuery("SELECT ISNULL(SUM(Ps_no - Ps_co), 0) FROM v_so_cai WHERE Tk LIKE @p0 AND ngay_ct BETWEEN @p1 AND @p2", {pair(0) & "%", d1, d2}).Rows(0)(0))
            If net = 0 Then Continue For
            ' A positive net debits the target and a negative one debits the source, always for
            ' the absolute amount. The voucher number is "KC" plus yyyyMM plus the source account.
            AccExec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, dien_giai, tk_no, tk_co, so_tien, nguoi_lap) VALUES ('KC', @p0, @p1, @p2, @p3, @p4, @p5, @p6)",
                    "KC" & Format(d2, "yyyyMM") & pair(0), d2, "Kết chuyển " & pair(0) & " sang " & pair(1), If(net > 0, pair(1), pair(0)), If(net > 0, pair(0), pair(1)), Math.Abs(net), giaidieu.Ten_Nhan_Vien)
            n += 1
        Next
        ProgressBar.Value = ProgressBar.Maximum
        MsgBox("Đã lập " & n & " bút toán kết chuyển.", MsgBoxStyle.Information)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub
End Class
