Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class PeriodReportForm
#Region "Khai bao bien"
    Private Connection As SqlConnection
    Private Command As New SqlCommand
    Private Parameter1 As String
    Private Parameter2 As String
    Private Parameter3 As String
    Private Parameter4 As String
    Private Parameter5 As String
    Private Parameter6 As String
    Private Parameter7 As String
    Private Parameter8 As String
    Private ToDate As Date
    Private FromDate As Date
    Private ExcelApp As Microsoft.Office.Interop.Excel.Application
    Private FirstTotal As Double
    Private SecondTotal As Double
#End Region
    Private Sub PeriodReportForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Loads the accounts into the category lookup, so the print filter can offer an account.
        AccFill(CategoryLookup, AccountForms.SqlAccounts)
        PrintChoiceGroup.SelectedIndex = 0
        ' Months are 1 to 12 and the combo index starts at 0, so month 3 selects index 2.
        MonthCombo.SelectedIndex = G.Von_bang_ngay.Month - 1
        ' Sets the date range here as well, because setting an index the combo already has does
        ' not raise SelectedIndexChanged.
        AccSetMonth(MonthCombo, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub MonthCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthCombo.SelectedIndexChanged
        AccSetMonth(MonthCombo, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    ''' <summary>The invoices of the period, sold (lines crediting 51x) or bought, one row each, for the invoice numbers from..to and the account chosen (on either side); the total row and the warehouse column when asked.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintButton.Click
        Dim d1, d2, dp As Date
        ' Stops without a report when BookPeriod rejects the range.
        If Not BookPeriod(FromDateEdit, ToDateEdit, Nothing, d1, d2, dp) Then Return
        Dim a = SbArgs(d1, d2), tk = AccValue(CategoryLookup)
        ' Choice 1 lists bought invoices by leaving out lines crediting 51x; any other choice uses
        ' the SbSales filter.
        Dim w = If(PrintChoiceGroup.SelectedIndex = 1, " AND c.tk_co NOT LIKE '51%'", SbSales)
        ' Invoice-number bounds go in as arguments through AccArg, not as literal SQL text.
        If FromNumberEdit.Text.Trim() <> "" Then w &= " AND c.so_hoadon >= " & AccArg(a, FromNumberEdit.Text.Trim())
        If ToNumberEdit.Text.Trim() <> "" Then w &= " AND c.so_hoadon <= " & AccArg(a, ToNumberEdit.Text.Trim())
        ' The second LIKE reuses the argument just added as @p(a.Count - 1), so both sides match
        ' one pattern: with three arguments before, it becomes @p3.
        If tk <> "" Then w &= " AND (c.tk_no LIKE " & AccArg(a, tk & "%") & " OR c.tk_co LIKE @p" & (a.Count - 1) & ")"
        Dim t = SbInvoices(w, a)
        ' Drops the last row, the total row, when totals are not wanted.
        If Not TotalCheck.Checked Then t.Rows.RemoveAt(t.Rows.Count - 1)
        ' Concat builds a new array, so SbInvoiceColumns itself stays unchanged.
        AccReport(If(PrintChoiceGroup.SelectedIndex = 1, "BẢNG KÊ HOÁ ĐƠN MUA VÀO", "BẢNG KÊ HOÁ ĐƠN BÁN RA"), AccPeriod(d1, d2, Today), t, If(WarehouseCheck.Checked, SbInvoiceColumns.Concat({"ma_kho|Kho|50"}).ToArray(), SbInvoiceColumns))
    End Sub
End Class
