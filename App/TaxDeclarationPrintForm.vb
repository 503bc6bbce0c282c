' Gathers a reporting period and print options, then builds and prints a VAT declaration. Load
' fills the date editors through AccInitPeriod and puts every option selector on its first item.
' Picking a month passes the date editors to AccSetMonth, and Enter in a date field goes to
' AccEnterTab. The print button reads the dates, totals the purchase and sales invoices from
' TaxInvoices into a small table of indicators, and gives it to AccReport.
Imports System.Data.SqlClient
Partial NotInheritable Class TaxDeclarationPrintForm

    ''' <summary>
    ''' Closed when the form closes, but only if it has been set.
    ''' </summary>
    Private cnHT_KK As SqlConnection
    Private cmHT_KK As SqlCommand
    Private v_New_ID As String
    Private gv_ID_TinhGia As String, gv_BangTinhGia As String
    Private gv_FromD As Date, gv_ToD As Date, gv_RepD As Date
    Private gv_DBName As String, gv_TblName As String, gv_GroupName As String
    Private gv_Where As String, gv_Order As String, gv_Mau_Ngay_Son As String
    Private gv_Print_ID As String, gv_Print_ID2 As String, gv_Print_ID3 As String
    Private gv_TygiaHT As Boolean, gv_LoaiTien As Boolean
    Private dt_LoaiTien As DataTable
    Private vlpd_CapNhatHTKK As Integer
    ''' <summary>
    ''' Set again on each print: 1 when CumulativeCheck is ticked, otherwise 0.
    ''' </summary>
    Private vlpd_InLuyKe As Integer
    Private ArraysTbl As List(Of DataTable)

    <DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler PrintDateEdit.KeyDown, AddressOf PrintDateEdit_KeyDown
        AddHandler ToDateEdit.KeyDown, AddressOf ToDateEdit_KeyDown
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler MonthComboBox.KeyDown, AddressOf MonthComboBox_KeyDown
        AddHandler FromDateEdit.KeyDown, AddressOf FromDateEdit_KeyDown
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler Me.FormClosing, AddressOf TaxDeclarationPrintForm_FormClosing
        AddHandler Me.Load, AddressOf TaxDeclarationPrintForm_Load
    End Sub

    Private Sub TaxDeclarationPrintForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccInitPeriod(MonthComboBox, FromDateEdit, ToDateEdit, PrintDateEdit)
        DeclarationComboBox.SelectedIndex = 0 : IdComboBox.SelectedIndex = 0 : CurrencyRadio.SelectedIndex = 0 : LanguageRadio.SelectedIndex = 0 : PrintStyleRadio.SelectedIndex = 0
    End Sub

    Private Sub TaxDeclarationPrintForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        If cnHT_KK IsNot Nothing Then cnHT_KK.Close()
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthComboBox, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub MonthComboBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub FromDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ToDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub PrintDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub Cmd_Thoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' Prints the VAT declaration of the period (from the year's start when cumulative, a year back for the year before): the
    ''' purchases and their VAT (TaxLists, on 133), the sales and theirs (on 333), and the VAT due or carried forward;
    ''' indicators at 0 only when asked.
    ''' </summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Printing stops here when BookPeriod returns False.
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, gv_FromD, gv_ToD, gv_RepD) Then Return
        vlpd_InLuyKe = If(CumulativeCheck.Checked, 1, 0)
        ' For a cumulative print the end date stays and the start moves to 1 January of the end
        ' date's year, so a period ending in May covers January through May.
        If vlpd_InLuyKe = 1 Then gv_FromD = New Date(gv_ToD.Year, 1, 1)
        ' This runs after the cumulative step, so a cumulative start also moves back one year
        ' along with both ends.
        If PrevYearCheck.Checked Then gv_FromD = gv_FromD.AddYears(-1) : gv_ToD = gv_ToD.AddYears(-1)
        ' The order is checked only after both shifts, against the dates that will be printed.
        If gv_FromD > gv_ToD Then VBMsg.Msg.Msg("Từ ngày phải trước đến ngày", "FF") : Return
        ' The purchase call (True) comes first and the sales call second, and each adds its last
        ' row's tien_hang and tien_thue. That gives sums as {purchase value, purchase VAT, sales
        ' value, sales VAT}.
        Dim sums = {TaxInvoices(gv_FromD, gv_ToD, True), TaxInvoices(gv_FromD, gv_ToD, False)}.SelectMany(Function(x) {CDec(x.Rows(x.Rows.Count - 1)("tien_hang")), CDec(x.Rows(x.Rows.Count - 1)("tien_thue"))}).ToArray()
        Dim t As New DataTable
        t.Columns.Add("Ma") : t.Columns.Add("Chi_tieu") : t.Columns.Add("Gia_tri", GetType(Decimal))
        t.Rows.Add("[23]", "Giá trị hàng hoá, dịch vụ mua vào", sums(0))
        t.Rows.Add("[24]", "Thuế GTGT của hàng hoá, dịch vụ mua vào (được khấu trừ)", sums(1))
        t.Rows.Add("[34]", "Doanh thu hàng hoá, dịch vụ bán ra", sums(2))
        t.Rows.Add("[35]", "Thuế GTGT của hàng hoá, dịch vụ bán ra", sums(3))
        ' [40] and [43] are clamped at zero, so at most one is positive: sales VAT 100 and
        ' purchase VAT 70 give [40]=30 and [43]=0.
        t.Rows.Add("[40]", "Thuế GTGT còn phải nộp", Math.Max(0D, sums(3) - sums(1)))
        t.Rows.Add("[43]", "Thuế GTGT còn được khấu trừ chuyển kỳ sau", Math.Max(0D, sums(1) - sums(3)))
        ' "1 = 0" matches no rows, so every indicator is kept. Otherwise rows whose value is zero
        ' are dropped. Select returns its own array of rows, which lets the loop remove rows from
        ' t while it runs.
        For Each r In t.Select(If(PrintAllDetailsCheck.Checked, "1 = 0", "Gia_tri = 0"))
            t.Rows.Remove(r)
        Next
        ProgressBar.Position = 100
        ' Each column spec names a column of t, then its heading text and a number, separated by
        ' "|".
        AccReport("TỜ KHAI THUẾ GIÁ TRỊ GIA TĂNG (01/GTGT)", AccPeriod(gv_FromD, gv_ToD, gv_RepD, "   " & IdComboBox.Text), t, "Ma|Mã|50", "Chi_tieu|Chỉ tiêu|330", "Gia_tri|Giá trị|120")
    End Sub

End Class
