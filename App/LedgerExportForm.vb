' Lets the user pick a reporting period and exports an account balance table to Excel. Loading the
' form fills the month list and date editors through AccInitPeriod, and picking a month resets the
' from and to dates through AccSetMonth. Printing reads those editors back through BookPeriod,
' builds the table with AccBalances, drops four columns and passes the rest to AccExcel.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress
Imports DevExpress.XtraEditors
Imports Microsoft.Office.Interop

Public Class LedgerExportForm
    Dim Cnn As SqlConnection
    Dim cmd As SqlCommand
    Dim From_Date As Date
    Dim To_Date As Date
    Dim Ngay_Ky_Bao_Cao As Date
    Dim m_Thang As String
    Dim M_Ma_Phong_Ban As String
    Dim m_Ma_Ket_Qua As String
    Dim m_Ma_Muc_Than As String
    Dim m_Ma_Tinh_Chat As String
    Dim m_Group_ID As String
    Dim m_Ma_Tai_Khoan As String
    Dim m_Ma_Don_Vi As String
    Dim Da_Adapter, Da_Adapter1, Da_Adapter2 As SqlDataAdapter
    Dim Dt_Mau_Bao_Cao As DataTable
    Dim Dt_QLHMTC As DataTable
    Dim Dt_Phong_Ban As DataTable
    Dim Dt_Muc_Than As DataTable
    Dim Sheet1 As Excel.Worksheet
    Dim Sheet2 As Excel.Worksheet
    Dim Sheet3 As Excel.Worksheet
    Dim Sheet4 As Excel.Worksheet
    Dim Sheet As Excel.Worksheet
    Dim Sheet_Chung As Excel.Worksheet
    Dim Sheet_Taofilemau As Excel.Worksheet
    Dim Sheet_Taofilemau_Chung As Excel.Worksheet

    Private Sub LedgerExportForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        AccInitPeriod(txt_thang, FromDateEdit, ToDateEdit, PrintDateEdit)
    End Sub

    Private Sub txt_thang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txt_thang.SelectedIndexChanged
        AccSetMonth(txt_thang, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    ''' <summary>Print: each account's (or level-1 account's, books merged) opening balance, debit, credit and closing balance of the period (a year earlier when asked) into a workbook; without offset, the balances' sides summed per partner.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintButton.Click
        ' A False result from BookPeriod ends the print before any query runs.
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, From_Date, To_Date, Ngay_Ky_Bao_Cao) Then Return
        ' Both ends move back together, so the span keeps its length in months.
        If PrintPriorYearCheck.Checked Then From_Date = From_Date.AddYears(-1) : To_Date = To_Date.AddYears(-1)
        ' With merging on, rows group by the first three characters of the account, so codes 1111
        ' and 1112 both fall under 111; the join reuses the same expression, so the name comes
        ' from that merged code.
        Dim key = If(MergeBravaliaCheck.Checked, "SUBSTRING(s.Tk, 1, 3)", "s.Tk")
        ' When offset is off, s.Ma_dtpn is added after the key, giving one row per account and
        ' partner.
        Dt_QLHMTC = AccBalances(From_Date, To_Date, key, "k.Ten_tk", " LEFT JOIN dmtk k ON k.Tk = " & key, "", New List(Of Object), False, apart:=If(NoOffsetCheck.Checked, ", s.Ma_dtpn", ""))
        ' Columns.Remove throws ArgumentException for a missing name, so the table AccBalances
        ' returns must contain all four columns.
        For Each c In {"Sl_dau", "Sl_no", "Sl_co", "Sl_cuoi"} : Dt_QLHMTC.Columns.Remove(c) : Next
        Dim xl As Excel.Application = Nothing
        AccExcel(xl, Dt_QLHMTC, "So_cai")
    End Sub
End Class
