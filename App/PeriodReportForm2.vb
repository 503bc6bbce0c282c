Public NotInheritable Class PeriodReportForm2
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Handlers are attached after InitializeComponent because it creates these controls;
        ' attached earlier, ProcessButton and the other editors would still be Nothing.
        AddHandler Me.KeyDown, AddressOf PeriodReportForm2_KeyDown
        AddHandler Me.Load, AddressOf PeriodReportForm2_Load
        AddHandler ProcessButton.Click, AddressOf ProcessButton_Click
        AddHandler MonthEditor.SelectionChanged, AddressOf MonthEditor_SelectionChanged
        AddHandler ProgressBar.ValueChanged, AddressOf ProgressBar_ValueChanged
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler DefaultDebitCreditCheckBox.CheckedChanged, AddressOf DefaultDebitCreditCheckBox_CheckedChanged
    End Sub


    Private Sub PeriodReportForm2_Load(ByVal sender As Object, ByVal e As EventArgs)
        MonthEditor.Items.AddRange(Enumerable.Range(1, 12).Select(Function(m) New Infragistics.Win.ValueListItem(m, CStr(m))).ToArray())
        MonthEditor.Value = G.Von_bang_ngay.Month
    End Sub

    Private Sub PeriodReportForm2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    ''' <summary>The month chosen: its first and last day.</summary>
    Private Sub MonthEditor_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        StartDateEditor.DateTime = New Date(G.Von_bang_ngay.Year, CInt(MonthEditor.Value), 1)
        EndDateEditor.DateTime = StartDateEditor.DateTime.AddMonths(1).AddDays(-1)
    End Sub

    Private Sub DefaultDebitCreditCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        Label5.Text = If(DefaultDebitCreditCheckBox.Checked, "Tài khoản cũ", "Tài khoản nợ cũ")
    End Sub

    Private Sub ProgressBar_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ProgressBar.Text = ProgressBar.Value & "%"
    End Sub

    ''' <summary>
    ''' The period's voucher lines posted to the old account (debit side, or both sides) posted to the new one;
    ''' the old account taken off the chart when asked and no longer used. An account missing from the chart,
    ''' or a month locked for the user, is refused.
    ''' </summary>
    Private Sub ProcessButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim oldTk = DebitAccountEditor.Text.Trim(), newTk = CreditAccountEditor.Text.Trim(), d1 = StartDateEditor.DateTime.Date, d2 = EndDateEditor.DateTime.Date
        Dim known = CInt(AccQuery("SELECT COUNT(*) FROM dmtk WHERE Tk IN (@p0, @p1)", {oldTk, newTk}).Rows(0)(0))
        If oldTk = "" OrElse newTk = "" OrElse oldTk = newTk OrElse known < 2 Then MsgBox("Nhập hai tài khoản khác nhau có trong danh mục.", MsgBoxStyle.Exclamation) : Return
        If MonthLocked(d1) OrElse MonthLocked(d2) Then MsgBox("Kỳ có tháng đã khóa.", MsgBoxStyle.Exclamation) : Return
        ProgressBar.Value = 0
        Dim n = AccExec("UPDATE Ct SET tk_no = @p1 WHERE tk_no = @p0 AND ngay_ct BETWEEN @p2 AND @p3", oldTk, newTk, d1, d2)
        ProgressBar.Value = 50
        If DefaultDebitCreditCheckBox.Checked Then n += AccExec("UPDATE Ct SET tk_co = @p1 WHERE tk_co = @p0 AND ngay_ct BETWEEN @p2 AND @p3", oldTk, newTk, d1, d2)
        If ClearOldCheckBox.Checked Then AccExec("DELETE FROM dmtk WHERE Tk = @p0 AND NOT EXISTS (SELECT * FROM Ct WHERE tk_no = @p0 OR tk_co = @p0)", oldTk)
        ProgressBar.Value = 100
        MsgBox("Đã hạch toán lại " & n & " dòng sang tài khoản " & newTk & ".", MsgBoxStyle.Information)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
