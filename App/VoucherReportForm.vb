''' <summary>
''' Lists the revenue lines of vouchers whose number starts with the typed text, over the chosen
''' month up to a date. Picking a month sets that date to the month's end. OK runs RevLines with a
''' parameter list and shows the rows with BookShow.
''' </summary>
Public NotInheritable Class VoucherReportForm
    Dim cnTemp As SqlClient.SqlConnection
    Dim cm As SqlClient.SqlCommand

    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosed, AddressOf VoucherReportForm_FormClosed
        AddHandler Me.KeyDown, AddressOf VoucherReportForm_KeyDown
        AddHandler Me.Load, AddressOf VoucherReportForm_Load
    End Sub


    Private Sub VoucherReportForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        Dim y = G.Von_bang_ngay.Year
        ' Six years, from four before the year of G.Von_bang_ngay through the one after it.
        YearComboBox.Items.AddRange(Enumerable.Range(y - 4, 6).Cast(Of Object)().ToArray())
        MonthComboBox.Items.AddRange(Enumerable.Range(1, 12).Cast(Of Object)().ToArray())
        YearComboBox.SelectedItem = y : MonthComboBox.SelectedIndex = G.Von_bang_ngay.Month - 1 : OptionSet.CheckedIndex = 0
    End Sub

    Private Sub VoucherReportForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If cnTemp IsNot Nothing Then cnTemp.Dispose()
    End Sub

    Private Sub VoucherReportForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    ''' <summary>The month chosen of the year chosen ends the period.</summary>
    Private Sub MonthComboBox_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthComboBox.SelectionChanged
        ' For example, picking month index 1 in a leap year gives the 29th.
        If YearComboBox.SelectedItem IsNot Nothing Then ToDateEditor.Value = New Date(CInt(YearComboBox.SelectedItem), MonthComboBox.SelectedIndex + 1, 1).AddMonths(1).AddDays(-1)
    End Sub

    ''' <summary>The revenue lines of the vouchers whose number begins as typed, from the month's first day to the date given, in VND or foreign currency.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        ' The start is day 1 of the month chosen in the list, in the year of the to date.
        Dim so = TxtSoCT.Text.Trim(), d1 = New Date(ToDateEditor.Value.Year, MonthComboBox.SelectedIndex + 1, 1), a As New List(Of Object)
        If so = "" Then MsgBox("Chưa nhập số chứng từ.", MsgBoxStyle.Exclamation) : TxtSoCT.Focus() : Return
        ' The typed prefix plus % is added to list a through AccArg rather than spliced into the
        ' SQL, so HD01 matches both HD01 and HD012. Index 1 of the option set asks for foreign
        ' currency.
        Dim t = RevLines(d1, ToDateEditor.Value, "", " AND s.so_ct LIKE " & AccArg(a, so & "%"), a, OptionSet.CheckedIndex = 1)
        ' A result with a single row is treated as no vouchers found, and nothing is shown.
        If t.Rows.Count = 1 Then MsgBox("Không có chứng từ số " & so & " trong kỳ.", MsgBoxStyle.Exclamation) : Return
        BookShow("DOANH THU THEO SỐ CHỨNG TỪ " & so, AccPeriod(d1, ToDateEditor.Value, Today), t, RevLineColumns, False)
        ProgressBar.Value = ProgressBar.Maximum
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub
End Class
