' Prints a voucher listing for a chosen period, voucher code, sold or bought side and voucher
' number range. Loading fills the voucher-code lookup from dmct and sets the month list, and each
' month change lets AccSetMonth refill the from and to dates. Printing checks the period, builds a
' filter with its argument list, fetches rows with SbLines and passes them to AccReport.
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Diagnostics.FileVersionInfo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports Infragistics.Win.UltraWinEditors
Imports DevExpress.XtraEditors

Public NotInheritable Class ReportPrintForm2

    Dim cnn As SqlClient.SqlConnection
    Dim cmd As New SqlClient.SqlCommand
    Dim strSQL As String
    Dim ma_kho As String
    Dim treeitex As String
    Dim MaLCT_So_Cai As String
    Dim MaITem_So_Cai As String
    Dim CnMenu As String
    Dim Ds_Ngoai_Te As String
    Dim msgSQL As String
    Dim tu_ngay As DateTime
    Dim den_ngay As DateTime
    Dim Excelapp As Excel.Application
    Dim Dol_Ty_Gia As Double
    Dim Dol_Gia_In_Hoadon As Double

    Private Sub ReportPrintForm2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        AccFill(CategoryLookup, "SELECT ma_ct, ten_ct FROM dmct ORDER BY ma_ct")
        SelectionRadioGroup.SelectedIndex = 0
        ' SelectedIndex is zero-based, so month 3 of G.Von_bang_ngay selects index 2.
        MonthComboBox.SelectedIndex = G.Von_bang_ngay.Month - 1
        AccSetMonth(MonthComboBox, txt_tu_ngay, ToDateEdit)
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthComboBox.SelectedIndexChanged
        AccSetMonth(MonthComboBox, txt_tu_ngay, ToDateEdit)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    ''' <summary>The invoice lines of the period by voucher, sold (crediting 51x) or bought, for the voucher numbers from..to and the voucher code chosen (HD when none); the warehouse column and the total row when asked.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintButton.Click
        Dim d1, d2, dp As Date
        ' When BookPeriod rejects the dates, nothing is queried or printed.
        If Not BookPeriod(txt_tu_ngay, ToDateEdit, Nothing, d1, d2, dp) Then Return
        Dim a = SbArgs(d1, d2), w = If(SelectionRadioGroup.SelectedIndex = 1, " AND c.tk_co NOT LIKE '51%'", SbSales)
        ' A blank number box adds no bound, so either end of the range may stay open, and each
        ' bound goes in through AccArg with the argument list a.
        If FromNumberEdit.Text.Trim() <> "" Then w &= " AND c.so_ct >= " & AccArg(a, FromNumberEdit.Text.Trim())
        If ToNumberEdit.Text.Trim() <> "" Then w &= " AND c.so_ct <= " & AccArg(a, ToNumberEdit.Text.Trim())
        Dim t = SbLines(AccValue(CategoryLookup), w, a), cols = SbLineColumns.ToList()
        ' The last row of the result is taken as the total row and is dropped when totals are not
        ' wanted.
        If Not PrintTotalSalaryCheck.Checked Then t.Rows.RemoveAt(t.Rows.Count - 1)
        ' Specs read field|caption|width, so this puts a Kho column 45 wide at index 6, ahead of
        ' the column that was there.
        If PrintWarehouseCheck.Checked Then cols.Insert(6, "ma_kho|Kho|45")
        AccReport(If(SelectionRadioGroup.SelectedIndex = 1, "BẢNG KÊ CHỨNG TỪ MUA VÀO", "BẢNG KÊ CHỨNG TỪ BÁN RA"), AccPeriod(d1, d2, Today), t, cols.ToArray())
    End Sub
End Class
