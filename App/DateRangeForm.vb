' Lets the user pick a month of the working year and a region, then deletes that month's voucher
' lines in Ct whose debit or credit partner is assigned to a different region. Loading fills the
' month list with "01" to "12" and the region list. Picking a month sets the from and to editors
' to its first and last day, and the process button reads those editors. Deletion runs one row at
' a time by Id while the progress bar advances.
Imports System.Data.SqlClient
Public NotInheritable Class DateRangeForm
    Dim da As SqlDataAdapter
    Dim dt As DataTable
    Dim cnTemp As SqlConnection

    Public Sub New()
        InitializeComponent()
        AddHandler Me.KeyDown, AddressOf DateRangeForm_KeyDown
        AddHandler Me.Load, AddressOf DateRangeForm_Load
        AddHandler ProgressBar.Click, AddressOf ProgressBar_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler SttCombo.SelectionChanged, AddressOf SttCombo_SelectionChanged
        AddHandler ProcessButton.Click, AddressOf ProcessButton_Click
    End Sub

    ''' <summary>The months of the working year (the working month chosen) and the regions (departments, dmbp).</summary>
    Private Sub DateRangeForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        SttCombo.Items.AddRange(Enumerable.Range(1, 12).Select(Function(m) CObj(m.ToString("00"))).ToArray())
        ' The list index is zero-based, so the month of G.Von_bang_ngay minus one selects that
        ' month's entry; for example, month 3 selects index 2, which is "03".
        SttCombo.SelectedIndex = G.Von_bang_ngay.Month - 1
        CatCombo(RegionCombo, SqlMarketing)
    End Sub

    Private Sub SttCombo_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        If SttCombo.SelectedIndex < 0 Then Return
        ' Index 1 gives the 1st of February of G.Von_bang_ngay's year. Adding a month and taking
        ' away a day then lands on February's last day, the 28th or 29th.
        FromDateEditor.DateTime = New Date(G.Von_bang_ngay.Year, SttCombo.SelectedIndex + 1, 1)
        ToDateEditor.DateTime = FromDateEditor.DateTime.AddMonths(1).AddDays(-1)
    End Sub

    Private Sub DateRangeForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then Close() Else AccEnterTab(e)
    End Sub

    Private Sub ProgressBar_Click(ByVal sender As Object, ByVal e As EventArgs)
        ProcessButton.Focus()
    End Sub

    ''' <summary>
    ''' Keeps the period's data of the region chosen: the voucher lines whose partner (debit or credit) belongs to another
    ''' region (dmdtpn.Ma_tiep_thi) are deleted; lines of partners of no region stay. No region, or a locked month, is refused.
    ''' </summary>
    Private Sub ProcessButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' d2 is the day after the chosen end date, so the half-open test ngay_ct < @p1 still
        ' covers any time of day on that last day.
        Dim region = Convert.ToString(RegionCombo.Value), d1 = FromDateEditor.DateTime.Date, d2 = ToDateEditor.DateTime.Date.AddDays(1)
        If region = "" Then MsgBox("Chưa chọn vùng.", MsgBoxStyle.Exclamation) : Return
        ' d2 is moved back one day so that the lock check uses the last day actually chosen.
        If MonthLocked(d1) OrElse MonthLocked(d2.AddDays(-1)) Then MsgBox("Tháng đã khóa.", MsgBoxStyle.Exclamation) : Return
        ' Partners with an empty Ma_tiep_thi never match, so their lines stay. A line goes as soon
        ' as either its debit or its credit partner belongs to another region.
        Const other = "ngay_ct >= @p0 AND ngay_ct < @p1 AND EXISTS (SELECT 1 FROM dmdtpn d WHERE d.Ma_dtpn IN (Ct.ma_dtpn_no, Ct.ma_dtpn_co) AND d.Ma_tiep_thi <> '' AND d.Ma_tiep_thi <> @p2)"
        dt = AccQuery("SELECT Id FROM Ct WHERE " & other, {d1, d2, region})
        ' Math.Max keeps Maximum at 1 or more when nothing matches.
        ProgressBar.Maximum = Math.Max(dt.Rows.Count, 1) : ProgressBar.Value = 0
        For Each r As DataRow In dt.Rows
            ' Each delete is its own command, so rows deleted before a failing one stay deleted.
            AccExec("DELETE FROM Ct WHERE Id = @p0", r(0))
            ProgressBar.Value += 1
        Next
        PeriodLabel.Text = "Đã xóa " & dt.Rows.Count & " dòng chứng từ của vùng khác từ " & AccDateText(d1) & " đến " & AccDateText(d2.AddDays(-1)) & "."
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class

