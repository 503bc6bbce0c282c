' Asks for a period and prints an income statement built from account turnover. Load and the month
' combo fill the date edits through AccInitPeriod and AccSetMonth. On OK, BookPeriod sets f_begin
' and f_end, and FsTurnover sums one side of v_so_cai for each account prefix over those dates.
' FsTable turns the code, item and amount lines into a table, and AccReport shows it with
' FsColumns.
Imports System.Windows.Forms

Public NotInheritable Class PeriodOptionsForm
    Dim Objcnn As SqlClient.SqlConnection
    Dim Mycomd As SqlClient.SqlCommand
    Dim f_begin As Date
    Dim f_end As Date
    Dim f_ID As String
    Dim f_ID2 As String

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf OnLoadEvent
        AddHandler Me.FormClosed, AddressOf OnFormClosedEvent
        AddHandler ToDateEdit.KeyDown, AddressOf OnToDateEditKeyDown
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf OnMonthComboChanged
        AddHandler MonthCombo.KeyDown, AddressOf OnMonthComboKeyDown
        ' FromDateEdit key presses share the Load handler, which is why OnLoadEvent checks for
        ' KeyEventArgs first.
        AddHandler FromDateEdit.KeyDown, AddressOf OnLoadEvent
        AddHandler CancelButton.Click, AddressOf OnCancelClick
        AddHandler OkButton.Click, AddressOf OnOkClick
        ' Entering the progress bar raises plain EventArgs, so OnToDateEditKeyDown moves focus to
        ' OK.
        AddHandler ProgressBar.Enter, AddressOf OnToDateEditKeyDown
    End Sub

    Private Sub OnLoadEvent(ByVal sender As Object, ByVal e As EventArgs)
        ' A key press only moves on, so typing never resets the dates the user entered.
        If TypeOf e Is KeyEventArgs Then AccEnterTab(e) : Return
        AccInitPeriod(MonthCombo, FromDateEdit, ToDateEdit, ToDateEdit)
        AccSetMonth(MonthCombo, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub OnFormClosedEvent(ByVal sender As Object, ByVal e As EventArgs)
        If Objcnn IsNot Nothing Then Objcnn.Dispose()
    End Sub

    Private Sub OnToDateEditKeyDown(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf e Is KeyEventArgs Then AccEnterTab(e) Else OkButton.Focus()
    End Sub

    Private Sub OnMonthComboChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthCombo, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub OnMonthComboKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub OnCancelClick(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Print: the income statement of the period, from the turnover of the revenue and expense accounts.</summary>
    Private Sub OnOkClick(ByVal sender As Object, ByVal e As EventArgs)
        ' When BookPeriod returns False, nothing is printed.
        If Not BookPeriod(FromDateEdit, ToDateEdit, Nothing, f_begin, f_end, Nothing) Then Return
        Dim nt = UsdCheck.Checked
        ' The lambda reads f_begin and f_end when it is called, so it needs the dates BookPeriod
        ' has just set.
        Dim v = Function(tk As String, side As String) FsTurnover(f_begin, f_end, tk, side, nt)
        ' Net revenue is the credit turnover of 511* minus the debit turnover of 521*: 100 - 10
        ' gives 90.
        Dim r01 = v("511", "Ps_co") - v("521", "Ps_no"), r02 = v("632", "Ps_no"), r04 = v("515", "Ps_co"), r05 = v("635", "Ps_no")
        Dim r06 = v("641", "Ps_no"), r07 = v("642", "Ps_no"), r09 = v("711", "Ps_co"), r10 = v("811", "Ps_no"), r08 = r01 - r02 + r04 - r05 - r06 - r07
        Dim t = FsTable({"01", "Doanh thu thuần", r01}, {"02", "Giá vốn hàng bán", r02}, {"03", "Lợi nhuận gộp", r01 - r02},
                        {"04", "Doanh thu hoạt động tài chính", r04}, {"05", "Chi phí tài chính", r05}, {"06", "Chi phí bán hàng", r06},
                        {"07", "Chi phí quản lý doanh nghiệp", r07}, {"08", "Lợi nhuận thuần từ hoạt động kinh doanh", r08},
                        {"09", "Thu nhập khác", r09}, {"10", "Chi phí khác", r10}, {"11", "Tổng lợi nhuận trước thuế", r08 + r09 - r10})
        If VatCheck.Checked Then t.Rows.Add("12", "Thuế GTGT phải nộp", v("3331", "Ps_co") - v("3331", "Ps_no"))
        AccReport("KẾT QUẢ HOẠT ĐỘNG KINH DOANH", AccPeriod(f_begin, f_end, Today, If(nt, " - USD", "")), t, FsColumns)
        ProgressBar.Position = ProgressBar.Properties.Maximum
    End Sub
End Class

''' <summary>What the financial statements' forms share: the turnover of accounts in a period, and statement lines (code, item, amount).</summary>
Friend Module FinancialStatements
    ''' <summary>
    ''' Each entry joins a FsTable column name, a caption and a number with "|".
    ''' </summary>
    Friend ReadOnly FsColumns As String() = {"Ma|Mã số|50", "Chi_tieu|Chỉ tiêu|330", "So_tien|Số tiền|120"}

    ''' <summary>The debit (Ps_no) or credit (Ps_co) turnover from d1 to d2 of the accounts that start with tk (VND, or foreign currency when nt).</summary>
    Friend Function FsTurnover(ByVal d1 As Date, ByVal d2 As Date, ByVal tk As String, ByVal side As String, ByVal nt As Boolean) As Decimal
        ' The "_nt" suffix picks the foreign-currency column. Both dates are inclusive, "511" also
        ' matches 5111, and ISNULL gives 0 when no line matches.
        Return CDec(AccQuery("SELECT ISNULL(SUM(" & side & If(nt, "_nt", "") & "), 0) FROM v_so_cai WHERE ngay_ct >= @p0 AND ngay_ct <= @p1 AND Tk LIKE @p2", {d1, d2, tk & "%"}).Rows(0)(0))
    End Function

    Friend Function FsTable(ParamArray lines()() As Object) As DataTable
        Dim t As New DataTable
        t.Columns.Add("Ma") : t.Columns.Add("Chi_tieu") : t.Columns.Add("So_tien", GetType(Decimal))
        ' Each line fills Ma, Chi_tieu and So_tien in order, so its amount must convert to
        ' Decimal.
        For Each l In lines : t.Rows.Add(l) : Next
        Return t
    End Function
End Module
