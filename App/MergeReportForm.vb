''' <summary>
''' Reports account balances from the start of a year to a chosen month end, either grouping
''' sub-accounts under their level-1 account or keeping them in detail. Choosing a month or year
''' sets the end date. OK passes the grouping expression to AccBalances and the result to AccReport.
''' </summary>
Public NotInheritable Class MergeReportForm
    Dim cnTemp As SqlClient.SqlConnection
    Dim cm As SqlClient.SqlCommand

    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosed, AddressOf MergeReportForm_FormClosed
        AddHandler Me.KeyDown, AddressOf MergeReportForm_KeyDown
        AddHandler Me.Load, AddressOf MergeReportForm_Load
    End Sub


    Private Sub MergeReportForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        YearComboBox.Items.AddRange(Enumerable.Range(G.Von_bang_ngay.Year - 2, 3).Cast(Of Object)().ToArray())
        MonthComboBox.Items.AddRange(Enumerable.Range(1, 12).Cast(Of Object)().ToArray())
        ' These handlers are attached before the selections below are set, so setting those
        ' selections fills the to date through SetDate.
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf SetDate
        AddHandler YearComboBox.SelectedIndexChanged, AddressOf SetDate
        YearComboBox.SelectedIndex = 2
        MonthComboBox.SelectedIndex = G.Von_bang_ngay.Month - 1
        MergeOptions.CheckedIndex = 0
    End Sub

    ''' <summary>To date: the last day of the month and year chosen.</summary>
    Private Sub SetDate(ByVal sender As Object, ByVal e As EventArgs)
        ' During load the year is set first while no month is chosen yet, so this returns until
        ' both lists have a selection.
        If MonthComboBox.SelectedIndex < 0 OrElse YearComboBox.SelectedIndex < 0 Then Return
        TxtDenNgay.Value = New Date(CInt(YearComboBox.Text), MonthComboBox.SelectedIndex + 1, 1).AddMonths(1).AddDays(-1)
    End Sub

    Private Sub MergeReportForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If cnTemp IsNot Nothing Then cnTemp.Dispose()
    End Sub

    Private Sub MergeReportForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    ''' <summary>OK: the balances of the year to the date, each account's sub-accounts merged into their level-1 account (or in detail); with net pay, the deductions (338 credited against 334) merged into 334.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        ' When merged, account 1121 groups as 112. In detail it stays 1121.
        Dim d2 = TxtDenNgay.Value.Date, d1 = New Date(d2.Year, 1, 1), key = If(MergeOptions.CheckedIndex = 1, "s.Tk", "SUBSTRING(s.Tk, 1, 3)")
        ' For example, a line on 3383 whose contra account is 334 counts under 334. All other
        ' lines keep the previous key.
        If Opt_HTLuongThucNhan.Checked Then key = "CASE WHEN s.Tk LIKE '338%' AND s.Tk_du LIKE '334%' THEN '334' ELSE " & key & " END"
        ' The same expression both groups the rows and joins dmtk, so each merged code gets its
        ' own account name.
        Dim t = AccBalances(d1, d2, key, "t.Ten_tk", " LEFT JOIN dmtk t ON t.Tk = " & key, "", New List(Of Object), False)
        AccReport("BÁO CÁO TỔNG HỢP", AccPeriod(d1, d2, Today), t, BalanceColumns)
        ProgressBar.Value = ProgressBar.Maximum
    End Sub
End Class
