' Builds a partner-by-month table for one account. It covers one month or a range of months,
' optionally extended by a month. Each month is queried separately through AccBalances with a
' filter whose parameters AccCondition and AccPartnerCondition add to a list. Each month adds one
' decimal column, and partners are merged into one row by code. A totals row follows, and the
' table goes to AccReport with column specs written as field|header|width.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinListView
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Security.Cryptography
Imports System.Data.OleDb

Public Class ReportPrintForm13

#Region "Khai báo biến cục bộ"

    Dim _Cnn As SqlConnection
    Dim _Delegate As SqlCommand

    Dim MyStr As String
    Dim StrSQL As String
    Dim StrSQL1 As String
    Dim StrSQL2 As String
    Dim StrSQL3 As String
    Dim StrSQL4 As String
    Dim StrSQL5 As String
    Dim StrSQL6 As String
    Dim StrSQL7 As String
    Dim StrSQL8 As String
    Dim StrSQL9 As String
    Dim StrSQL10 As String
    Dim Str_Giai As String
    Dim StrTenBaoCao As String

    Dim CurrentRow As Long
    Dim CurrentRow1 As Long
    Dim CurrentRow2 As Long
    Dim CurrentRow3 As Long

    Dim FromDate As DateTime
    Dim ToDate As DateTime
    Dim NgayIn As DateTime
    Private oExcel As Excel.Application
    Dim MaxRowCT As Integer

    Dim CurrentCol As Integer
    Dim CurrentRow4 As Integer
    Dim Current_Sheet As Integer

    Dim _CnnDB As SqlCommandBuilder

#End Region

    Private Sub ReportPrintForm13_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ft.Lookup(AccountCombo, SqlAccounts) : ft.Lookup(AssetAccountCombo, SqlAccounts)
        ft.Lookup(GroupCodeCombo, SqlPartnerGroups) : ft.Lookup(GroupCodeCombo1, SqlPartnerGroups1)
        ' Lookups start with nothing selected, so V returns "" and each optional filter stays off
        ' until chosen.
        For Each c In {AccountCombo, AssetAccountCombo, GroupCodeCombo, GroupCodeCombo1}
            c.SelectedIndex = -1
        Next
        MonthCombo.SelectedIndex = G.Von_bang_ngay.Month - 1 : FromMonthCombo.SelectedIndex = 0 : ToMonthCombo.SelectedIndex = G.Von_bang_ngay.Month - 1
        MonthTypeOptions.CheckedIndex = 0 : TemplateOptions.CheckedIndex = 0
        PrintDateEditor.Value = Today
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    ''' <summary>
    ''' A Nothing value becomes "" so callers can test emptiness without null checks.
    ''' </summary>
    Private Shared Function V(ByVal c As UltraCombo) As String
        Return If(c.Value, "").ToString().Trim()
    End Function

    ''' <summary>Print: each partner's balance at the end of each month chosen (or its movements in the month) on the account, for the offset account and groups chosen, with the months' totals.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintButton.Click
        Dim tk = V(AccountCombo), m1 = FromMonthCombo.SelectedIndex + 1, m2 = ToMonthCombo.SelectedIndex + 1
        If tk = "" Then MsgBox("Chưa chọn tài khoản.", MsgBoxStyle.Exclamation) : Return
        ' Option 0 is single-month mode, using MonthCombo for both ends of the range.
        If MonthTypeOptions.CheckedIndex = 0 Then m1 = MonthCombo.SelectedIndex + 1 : m2 = m1
        ' The extension is capped at December; with m2 = 12 it stays 12.
        If NextMonthCheck.Checked Then m2 = Math.Min(m2 + 1, 12)
        NgayIn = PrintDateEditor.Value.Date
        Dim t As New DataTable, cols As New List(Of String) From {"Ma|Mã|60", "Ten|Tên|140"}
        t.Columns.Add("Ma") : t.Columns.Add("Ten")
        For m = m1 To m2
            FromDate = New Date(G.Von_bang_ngay.Year, m, 1) : ToDate = FromDate.AddMonths(1).AddDays(-1)
            ' The parameter list is rebuilt each month because the helpers append values to it
            ' while writing the WHERE text.
            Dim a As New List(Of Object), w = AccCondition("s.Tk", tk, "", False, True, a) & AccPartnerCondition(a, V(GroupCodeCombo), "", "", V(GroupCodeCombo1), "")
            ' A trailing % makes this a prefix match, so offset account 211 also matches its
            ' sub-accounts such as 2111.
            If V(AssetAccountCombo) <> "" Then w &= " AND s.Tk_du LIKE " & AccArg(a, V(AssetAccountCombo) & "%")
            ' Month 3 gives column T03 headed Tháng 03.
            Dim c = "T" & m.ToString("00") : t.Columns.Add(c, GetType(Decimal)) : cols.Add(c & "|Tháng " & m.ToString("00") & "|80")
            For Each r As DataRow In AccBalances(FromDate, ToDate, "s.Ma_dtpn", "d.Ten_dtpn", " LEFT JOIN dmdtpn d ON d.Ma_dtpn = s.Ma_dtpn", w, a, False).Rows
                ' Balance rows without a partner code are skipped, so they never reach the table
                ' or the totals.
                If IsDBNull(r("Ma")) Then Continue For
                ' The table is searched by code for an existing row, and a row is added for a
                ' partner first seen in this month.
                Dim x = If(t.Rows.Cast(Of DataRow)().FirstOrDefault(Function(y) CStr(y("Ma")) = CStr(r("Ma"))), t.Rows.Add(r("Ma"), r("Ten")))
                ' Template 1 shows the month's movement (debits minus credits); otherwise it shows
                ' the closing balance (debit minus credit). A negative value therefore means a
                ' credit balance.
                x(c) = If(TemplateOptions.CheckedIndex = 1, CDec(r("Ps_no")) - CDec(r("Ps_co")), CDec(r("Dn_cuoi")) - CDec(r("Dc_cuoi")))
            Next
        Next
        Dim total = t.Rows.Add(Nothing, "Cộng")
        ' Summing starts at column 2, after Ma and Ten. Empty cells, such as a partner absent in a
        ' month or the totals row itself, count as 0.
        For i = 2 To t.Columns.Count - 1
            total(i) = t.Rows.Cast(Of DataRow)().Sum(Function(y) If(IsDBNull(y(i)), 0D, CDec(y(i))))
        Next
        AccReport("CÔNG NỢ THEO THÁNG", "Tài khoản " & tk & ", tháng " & m1 & " đến " & m2 & "/" & G.Von_bang_ngay.Year & "   (in ngày " & AccDateText(NgayIn) & ")", t, cols.ToArray())
    End Sub
End Class
