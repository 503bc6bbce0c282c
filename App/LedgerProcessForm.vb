Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Public NotInheritable Class LedgerProcessForm
    Dim Sqlconnect As SqlConnection
    Dim Sqlcomm As SqlCommand

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached once per instance, after InitializeComponent has created every
        ' control they reference.
        AddHandler Load, AddressOf rh_KhaiBao
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler RunButton.Click, AddressOf RunButton_Click
    End Sub

    ''' <summary>The months, the working month's dates, the chart for the account and the intermediate account.</summary>
    Private Sub rh_KhaiBao(ByVal sender As Object, ByVal e As EventArgs)
        MonthCombo.Properties.Items.AddRange(Enumerable.Range(1, 12).Select(Function(m) CObj(m.ToString("00"))).ToArray())
        AccInitPeriod(MonthCombo, txt_tu_ngay, ToDateEdit, New TextBox())
        AccFill(Txt_Matk, SqlAccounts) : AccFill(AccountLookup, SqlAccounts)
        ProcessTypeOption.SelectedIndex = 0
    End Sub

    Private Sub MonthCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthCombo, txt_tu_ngay, ToDateEdit)
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>
    ''' The account's (and its sub-accounts') balance at the end date kept in So_du_tk; or its movement of the
    ''' period closed to the intermediate account by a voucher KC on the end date. No account, or no
    ''' intermediate account for a closing, or a closing in a month locked for the user, is refused.
    ''' </summary>
    Private Sub RunButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim tk = AccValue(Txt_Matk), tg = AccValue(AccountLookup)
        If tk = "" OrElse (ProcessTypeOption.SelectedIndex = 1 AndAlso tg = "") Then MsgBox("Chưa chọn tài khoản" & If(tk = "", "", " trung gian") & ".", MsgBoxStyle.Exclamation) : Return
        Dim d1, d2 As Date
        If Not BookPeriod(txt_tu_ngay, ToDateEdit, Nothing, d1, d2, Nothing) Then Return
        If ProcessTypeOption.SelectedIndex = 0 Then
            Dim t = BalancesAt(d2, tk & If(LedgerCheck.Checked, "%", ""), False)
            KeepBalances(d2, t)
            ProgressLabel.Text = "Đã tính số dư " & t.Rows.Count & " tài khoản tại " & AccDateText(d2)
        ElseIf MonthLocked(d2) Then
            MsgBox("Tháng " & Format(d2, "MM/yyyy") & " đã khóa.", MsgBoxStyle.Exclamation) : Return
        Else
            Dim net = CDec(AccQuery("SELECT ISNULL(SUM(Ps_no - Ps_co), 0) FROM v_so_cai WHERE Tk LIKE @p0 AND ngay_ct BETWEEN @p1 AND @p2", {tk & If(LedgerCheck.Checked, "%", ""), d1, d2}).Rows(0)(0))
            If net <> 0 Then AccExec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, dien_giai, tk_no, tk_co, so_tien, nguoi_lap) VALUES ('KC', @p0, @p1, @p2, @p3, @p4, @p5, @p6)",
                                      "KC" & Format(d2, "yyyyMM") & tk, d2, "Kết chuyển " & tk & " sang " & tg, If(net > 0, tg, tk), If(net > 0, tk, tg), Math.Abs(net), giaidieu.Ten_Nhan_Vien)
            ProgressLabel.Text = "Đã kết chuyển " & Format(Math.Abs(net), "#,##0") & " từ " & tk & " sang " & tg
        End If
        ProgressBar.Position = ProgressBar.Maximum
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
