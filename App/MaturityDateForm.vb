Imports Infragistics.Win
''' <summary>
''' Works out a maturity date from a voucher date plus a month count and a day count. Enter moves
''' from the date to the months and then to the days, Enter on the days runs the calculation, and
''' Escape on the result closes the form.
''' </summary>
Public Class MaturityDateForm

    Public Sub New()
        InitializeComponent()
        ' Wire after InitializeComponent; a Handles clause on these handlers would make each fire
        ' twice.
        AddHandler InButton.Click, AddressOf InButton_Click
        AddHandler MaturityDateEditor.KeyDown, AddressOf MaturityDateEditor_KeyDown
        AddHandler DayCountEditor.KeyDown, AddressOf DayCountEditor_KeyDown
        AddHandler MonthCountEditor.KeyDown, AddressOf MonthCountEditor_KeyDown
        AddHandler VoucherDateEditor.KeyDown, AddressOf VoucherDateEditor_KeyDown
    End Sub


    ''' <summary>The maturity date: the voucher's date plus the months and days typed; the receivables due by then are counted.</summary>
    Private Sub InButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Months are added before days, and the order matters: 30 Jan 2023 with 1 month and 1 day
        ' gives 28 Feb and then 1 Mar, while adding the days first would give 28 Feb.
        MaturityDateEditor.DateTime = VoucherDateEditor.DateTime.Date.AddMonths(CInt(MonthCountEditor.Value)).AddDays(CInt(DayCountEditor.Value))
        ' The cut-off steps the maturity date back by the months and then the days, so 1 Mar 2023
        ' back 1 month and 1 day is 31 Jan. COUNT always returns one row, so Rows(0)(0) exists.
        Dim due = AccQuery("SELECT COUNT(DISTINCT so_ct) FROM Ct WHERE tk_no LIKE '131%' AND ngay_ct <= @p0", {MaturityDateEditor.DateTime.AddMonths(-CInt(MonthCountEditor.Value)).AddDays(-CInt(DayCountEditor.Value))}).Rows(0)(0)
        NoteLabel.Text = "Đáo hạn sau " & (MaturityDateEditor.DateTime - VoucherDateEditor.DateTime.Date).Days & " ngày; " & due & " chứng từ phải thu đến hạn."
    End Sub

    Private Sub VoucherDateEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub MonthCountEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub DayCountEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then InButton.PerformClick()
    End Sub

    Private Sub MaturityDateEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then Close()
    End Sub
End Class
