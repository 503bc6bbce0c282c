Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms
Partial Public Class VoucherPrintForm6
    Dim mConnectionP As SqlConnection
    Dim mcommandp As SqlCommand
    ''' <summary>
    ''' Both dates hold Date.MinValue until assigned, so reading them before a range is chosen gives
    ''' that value rather than Nothing.
    ''' </summary>
    Dim m_tu_ngay As Date
    Dim m_den_ngay As Date
    Dim KK As Date
    Dim sKy_Tu_So_Du As String
    Dim sSQL As String
    Dim sSQL_1 As String
    Dim sSQL_2 As String
    Dim sTable_Kh_Lap_Chung As String
    Dim sTable_Kh_cn_Lap_Chung As String
    Dim sTable_Kh_Th As String
    Dim sDieu_Kien_Tao_Table_Dien_Giai As String
    Dim sTable_Dien_Giai As String
    Dim sTable_Tai_Khoan_Tinh_Doanh_Thu As String
    Dim sTable_Tai_Khoan_Khong_Tinh_Doan_Thu As String
    Dim sDK_Tao_Tau_Khoan_Tinh_Doanh_Thu As String
    Dim sDK_Tao_Tau_Khoan_Khong_Tinh_Doanh_Thu As String
    ''' <summary>
    ''' Holds MergeTypeCombo's index at print time; only the value 1 makes PrintButton_Click merge
    ''' consecutive lines that share a voucher number.
    ''' </summary>
    Dim mGop As Integer
    Dim mThang As Integer

    Public Sub New()
        InitializeComponent()
        ' These come after InitializeComponent, which creates the controls; before it they are
        ' Nothing and AddHandler would throw. Each handler attaches once here, and a second
        ' attachment would run it twice.
        AddHandler Me.Load, AddressOf VoucherPrintForm6_Load
        AddHandler Me.FormClosed, AddressOf VoucherPrintForm6_FormClosed
        AddHandler PrintDateInput.KeyDown, AddressOf PrintDateInput_KeyDown
        AddHandler ToDateInput.KeyDown, AddressOf ToDateInput_KeyDown
        AddHandler MonthCombo.SelectedValueChanged, AddressOf MonthCombo_SelectedValueChanged
        AddHandler FromDateInput.KeyDown, AddressOf FromDateInput_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
    End Sub

    Private Sub VoucherPrintForm6_Load(ByVal sender As Object, ByVal e As EventArgs)
        TemplateChoice.SelectedIndex = 0 : LanguageChoice.SelectedIndex = 0 : CurrencyChoice.SelectedIndex = 0 : MergeTypeCombo.SelectedIndex = 0
        PrintReceiptCheck.Checked = True : PrintPaymentCheck.Checked = True : PrintDescriptionCheck.Checked = True
        ' MonthCombo's index is zero-based, so a month of 3 gives index 2. The
        ' SelectedValueChanged handler is wired in New, so a change of value here runs AccSetMonth
        ' and fills the date range.
        MonthCombo.SelectedIndex = G.Von_bang_ngay.Month - 1
        PrintDateInput.Text = AccDateText(Today)
    End Sub

    Private Sub VoucherPrintForm6_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        ' The null-conditional call skips Dispose while the connection is Nothing.
        mConnectionP?.Dispose()
    End Sub

    Private Sub MonthCombo_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthCombo, FromDateInput, ToDateInput)
    End Sub

    Private Sub PrintDateInput_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ToDateInput_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub FromDateInput_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        PrintButton.Select()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' Print: the cash account's (111) receipts and/or payments in the period with the cash on hand (from the opening
    ''' balance when both are printed); a voucher's lines merged when asked; a subtotal after each month when asked.
    ''' </summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Not PrintReceiptCheck.Checked AndAlso Not PrintPaymentCheck.Checked Then MsgBox("Chưa chọn phiếu thu hay phiếu chi.", MsgBoxStyle.Exclamation) : Return
        ' The range is kept in m_tu_ngay and m_den_ngay, and no print-date output is requested.
        If Not BookPeriod(FromDateInput, ToDateInput, PrintDateInput, m_tu_ngay, m_den_ngay, Nothing) Then Return
        mGop = MergeTypeCombo.SelectedIndex
        Dim a As New List(Of Object), both = PrintReceiptCheck.Checked AndAlso PrintPaymentCheck.Checked
        ' The account goes in as a parameter collected in a and matches any account starting with
        ' 111. Printing receipts only keeps lines with a nonzero Ps_no, payments only keeps lines
        ' with a nonzero Ps_co, and printing both adds no such filter.
        sSQL = " AND s.Tk LIKE " & AccArg(a, "111%") & If(both, "", If(PrintReceiptCheck.Checked, " AND s.Ps_no <> 0", " AND s.Ps_co <> 0"))
        Dim t = AccLedger(m_tu_ngay, m_den_ngay, sSQL, a, CurrencyChoice.SelectedIndex = 1, both)
        ' A row with no so_ct or no ngay_ct, such as an opening or total line, gets "" and is
        ' never merged or subtotalled. A dated voucher gets its month and year, for example "03/"
        ' followed by the year for March.
        Dim key = Function(r As DataRow) If(IsDBNull(r("so_ct")) OrElse IsDBNull(r("ngay_ct")), "", CDate(r("ngay_ct")).ToString("MM/yyyy"))
        ' Walking backwards lets RemoveAt leave the rows still to visit in place. Each row is
        ' compared with the one before it, so three lines of one voucher fold step by step into
        ' the first. The first and last rows are never removed.
        For i = t.Rows.Count - 2 To 1 Step -1
            Dim r = t.Rows(i), p = t.Rows(i - 1)
            If mGop = 1 AndAlso key(r) <> "" AndAlso key(p) <> "" AndAlso CStr(r("so_ct")) = CStr(p("so_ct")) Then
                ' The amounts add up, so 100 and 50 in Ps_no give 150. Du comes from the later
                ' row, so the merged line shows the balance after its last part.
                p("Ps_no") = CDec(p("Ps_no")) + CDec(r("Ps_no")) : p("Ps_co") = CDec(p("Ps_co")) + CDec(r("Ps_co")) : p("Du") = r("Du") : t.Rows.RemoveAt(i)
            End If
        Next
        ' Going backwards keeps InsertAt from shifting rows not yet examined. Row i is a month's
        ' last line when the next row's key differs, and the subtotal goes right after it.
        For i = t.Rows.Count - 2 To 0 Step -1
            Dim m = key(t.Rows(i))
            If Not MonthlySubtotalCheck.Checked OrElse m = "" OrElse key(t.Rows(i + 1)) = m Then Continue For
            ' The sum covers every row with key m. Inserted subtotal rows have no so_ct and so key
            ' "", which keeps them out of any month's sum.
            Dim rows = t.Rows.Cast(Of DataRow)().Where(Function(x) key(x) = m).ToList(), s = t.NewRow()
            ' The subtotal shows the balance of the month's last line.
            s("dien_giai") = "Cộng tháng " & m : s("Ps_no") = rows.Sum(Function(x) CDec(x("Ps_no"))) : s("Ps_co") = rows.Sum(Function(x) CDec(x("Ps_co"))) : s("Du") = t.Rows(i)("Du")
            t.Rows.InsertAt(s, i + 1)
        Next
        ProgressBar.Position = ProgressBar.Properties.Maximum
        ' Each entry is "field|heading|width"; the optional columns keep their place between the
        ' fixed ones.
        Dim cols As New List(Of String) From {"ngay_ct|Ngày|70", "so_ct|Số CT|80"}
        If PrintLctgCheck.Checked Then cols.Add("ma_ct|Loại|40")
        If PrintDescriptionCheck.Checked Then cols.Add("dien_giai|Diễn giải|200")
        cols.AddRange({"Tk_du|TK ĐƯ|50", "Ps_no|Thu|90", "Ps_co|Chi|90"})
        ' The balance column is added only for the first template.
        If TemplateChoice.SelectedIndex = 0 Then cols.Add("Du|Tồn quỹ|90")
        ' Language index 1 selects the English title; any other index gives the Vietnamese one.
        AccReport(If(LanguageChoice.SelectedIndex = 1, "RECEIPTS AND PAYMENTS LIST", "BẢNG KÊ PHIẾU THU, PHIẾU CHI"), AccPeriod(m_tu_ngay, m_den_ngay, AccDate(PrintDateInput)), t, cols.ToArray())
    End Sub
End Class
