''' <summary>
''' Completes the designer partial class.
''' </summary>
Public NotInheritable Class PeriodRangeForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Wired after InitializeComponent, since before it the controls below are still Nothing.
        AddHandler KeyDown, AddressOf PeriodRangeForm_KeyDown
        AddHandler Load, AddressOf PeriodRangeForm_Load
        AddHandler TitleLabel.Click, AddressOf TitleLabel_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler MonthCombo.SelectionChanged, AddressOf MonthCombo_SelectionChanged
    End Sub

    ''' <summary>The months of the working year; the working month chosen.</summary>
    Private Sub PeriodRangeForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        MonthCombo.Items.AddRange(Enumerable.Range(1, 12).Select(Function(m) CObj(m.ToString("00"))).ToArray())
        MonthCombo.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    ''' <summary>A month chosen sets the range to its first and last day, and the summary's date to the last.</summary>
    Private Sub MonthCombo_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        If MonthCombo.SelectedIndex < 0 Then Return
        StartDateBox.DateTime = New Date(G.Von_bang_ngay.Year, MonthCombo.SelectedIndex + 1, 1)
        EndDateBox.DateTime = StartDateBox.DateTime.AddMonths(1).AddDays(-1) : ProcessDateBox.DateTime = EndDateBox.DateTime
    End Sub

    Private Sub PeriodRangeForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then Close() Else AccEnterTab(e)
    End Sub

    Private Sub TitleLabel_Click(ByVal sender As Object, ByVal e As EventArgs)
        MonthCombo.Focus()
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        OkButton.Focus()
    End Sub

    ''' <summary>
    ''' The range's voucher lines summed by code, accounts, partners, item and warehouse into the lines of one voucher
    ''' THddMMyy at the summary's date (a summary of that number made before is replaced); the lines summed are deleted
    ''' when asked. A range that ends before it starts, or a locked month, is refused.
    ''' </summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim d1 = StartDateBox.DateTime.Date, d2 = EndDateBox.DateTime.Date.AddDays(1), dp = ProcessDateBox.DateTime.Date, so = "TH" & dp.ToString("ddMMyy")
        If d2 <= d1 Then MsgBox("Đến ngày phải sau từ ngày.", MsgBoxStyle.Exclamation) : Return
        If MonthLocked(dp) OrElse (DeleteOldCheckBox.Checked AndAlso MonthLocked(d1)) Then MsgBox("Tháng đã khóa.", MsgBoxStyle.Exclamation) : Return
        Const cols = "ma_ct, tk_no, tk_co, ma_dtpn_no, ma_dtpn_co, ma_vt, ma_kho"
        Dim t = AccQuery("SELECT " & cols & ", SUM(so_luong), SUM(so_tien), SUM(tien_thue), SUM(tien_nt), COUNT(*) FROM Ct WHERE ngay_ct >= @p0 AND ngay_ct < @p1 AND so_ct <> @p2 GROUP BY " & cols, {d1, d2, so})
        AccExec("DELETE FROM Ct WHERE so_ct = @p0 AND ngay_ct = @p1", so, dp)
        If DeleteOldCheckBox.Checked Then AccExec("DELETE FROM Ct WHERE ngay_ct >= @p0 AND ngay_ct < @p1", d1, d2)
        ProgressBar.Properties.Maximum = Math.Max(t.Rows.Count, 1) : ProgressBar.Position = 0
        Dim text = "Tổng hợp từ " & AccDateText(d1) & " đến " & AccDateText(d2.AddDays(-1))
        For Each r As DataRow In t.Rows
            AccExec("INSERT INTO Ct (so_ct, ngay_ct, dien_giai, " & cols & ", so_luong, so_tien, tien_thue, tien_nt) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13)",
                    New Object() {so, dp, text}.Concat(r.ItemArray.Take(11).Select(Function(v) If(IsDBNull(v), Nothing, v))).ToArray())
            ProgressBar.Position += 1
        Next
        InfoLabel.Text = "Đã tổng hợp " & t.Rows.Cast(Of DataRow)().Sum(Function(r) CInt(r(11))) & " dòng thành " & t.Rows.Count & " dòng của chứng từ " & so & "."
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class

