' Prints a reconciliation of finished goods against materials for the chosen period, accounts and
' partners. On load, the four account boxes get the account list and the four partner boxes get
' the partner list, and the period is initialised. Picking a month resets the from/to dates. On
' print, the period is checked into the date fields. Section then runs once per side, both times
' appending heading, voucher and total rows to one shared table, and a closing difference row is
' added before the report is shown.
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.GridLookUpEdit
Imports DevExpress.XtraEditors
Public NotInheritable Class ReportPrintForm10

    Private cnnReport As SqlConnection
    Private cmmReport As SqlCommand
    Private tk_Thu As String
    Private tk_chi As String
    Private tk_no As String
    Private tk_co As String
    Private dt_no As String
    Private dt_co As String
    Private ma_nl As String
    Private ma_tp As String
    Private ValNgayIn As Date
    Private ValNgayCT1 As Date
    Private ValNgayCT2 As Date
    Private xlApp As Excel.Application
    Private temp_tk_thu As String
    Private temp_tk_chi As String
    Private temp_bu As String
    Private temp_tp As String


    Private s_ma_dvcs As String
    Private s_ma_tp As String
    Private s_user_id As String
    Private s_tu_ngay As String
    Private s_den_ngay As String
    Private s_so_the_tk As String
    Private s_ten_dvcs As String
    Private s_so_ct As String

    Private iC As Integer

    Private str_TKNoTp As String
    Private str_TKCoTp As String
    Private str_DTNoTp As String
    Private str_DTCoTp As String
    Private str_TKNoNL As String
    Private str_TKCoNL As String
    Private str_DTNoNL As String
    Private str_DTCoNL As String
    Private s_sql As String
    Private s_tieu_de As String
    Private s_file_mau As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ReportPrintForm10_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        For Each l In {TxtTknoTp, TxtTkcoTp, TxtTknoNl, TxtTkcoNl}
            AccFill(l, SqlAccounts)
        Next
        For Each l In {TxtMadtpnNoTp, TxtMadtpnCoTp, TxtMadtpnNoNl, TxtMadtpnCoNl}
            AccFill(l, SqlPartners)
        Next
        ' Index 0 makes Section copy every voucher row into the report; any other choice leaves
        ' only each section's heading and total rows.
        OptMauIn.SelectedIndex = 0
        AccInitPeriod(TxtThang, TxtTuNgay, TxtDenNgay, TxtNgayIn)
    End Sub

    Private Sub TxtThang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtThang.SelectedIndexChanged
        AccSetMonth(TxtThang, TxtTuNgay, TxtDenNgay)
    End Sub

    ''' <summary>The accounts that the ledger names, for the four account boxes.</summary>
    Private Sub CmdListTk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdListTk.Click
        MsgBox(AccAll(), MsgBoxStyle.Information, CmdListTk.Text)
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdThoat.Click
        Close()
    End Sub

    ''' <summary>The vouchers of the period on the debit account and partner and the credit account and partner given (accounts with their sub-accounts), under a heading and with their total; none when no account is given.</summary>
    Private Function Section(ByVal t As DataTable, ByVal name As String, ByVal tkNo As String, ByVal dtNo As String, ByVal tkCo As String, ByVal dtCo As String) As Decimal
        ' A section with only partner codes filled in is skipped here, adding no rows and counting
        ' as zero.
        If tkNo = "" AndAlso tkCo = "" Then Return 0
        ' The two period dates are the first two entries, matching @p0 and @p1 in the query; each
        ' filter below adds its own value after them.
        Dim a As New List(Of Object) From {ValNgayCT1, ValNgayCT2}, w = ""
        ' The trailing % turns the account into a prefix match, so "131" also picks up vouchers on
        ' "1311".
        If tkNo <> "" Then w &= " AND tk_no LIKE " & AccArg(a, tkNo & "%")
        If dtNo <> "" Then w &= " AND ma_dtpn_no = " & AccArg(a, dtNo)
        If tkCo <> "" Then w &= " AND tk_co LIKE " & AccArg(a, tkCo & "%")
        If dtCo <> "" Then w &= " AND ma_dtpn_co = " & AccArg(a, dtCo)
        Dim s = AccQuery("SELECT ngay_ct, so_ct, dien_giai, tk_no, ma_dtpn_no, tk_co, ma_dtpn_co, so_tien FROM Ct WHERE ngay_ct >= @p0 AND ngay_ct <= @p1" & w & " ORDER BY ngay_ct, so_ct", a)
        ' The total is taken from the query result, so it is the same whether or not the detail
        ' rows are printed.
        Dim total = s.Rows.Cast(Of DataRow)().Sum(Function(r) CDec(r("so_tien")))
        ' The first section with a query copies its column layout into the empty table; the second
        ' section reuses it.
        If t.Columns.Count = 0 Then t.Merge(s.Clone())
        ' The heading row sets only the description; its other columns stay empty.
        t.Rows.Add().Item("dien_giai") = name
        If OptMauIn.SelectedIndex = 0 Then t.Merge(s)
        ' With name "Thành phẩm" the label becomes "Cộng thành phẩm".
        Dim tr = t.Rows.Add() : tr("dien_giai") = "Cộng " & name.ToLower() : tr("so_tien") = total
        Return total
    End Function

    ''' <summary>Print: the finished goods sold to the partner against the materials bought from them in the period, each with its total, and the difference.</summary>
    Private Sub CmdIn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdIn.Click
        ' Section reads ValNgayCT1 and ValNgayCT2, so nothing runs until the period has been
        ' accepted here.
        If Not BookPeriod(TxtTuNgay, TxtDenNgay, TxtNgayIn, ValNgayCT1, ValNgayCT2, ValNgayIn) Then Return
        Dim t As New DataTable
        Dim tp = Section(t, "Thành phẩm", AccValue(TxtTknoTp), AccValue(TxtMadtpnNoTp), AccValue(TxtTkcoTp), AccValue(TxtMadtpnCoTp))
        ' Finished goods go in first, so its rows come before the materials rows in the table.
        Dim nl = Section(t, "Nguyên liệu", AccValue(TxtTknoNl), AccValue(TxtMadtpnNoNl), AccValue(TxtTkcoNl), AccValue(TxtMadtpnCoNl))
        ' The table has no columns only when both sections returned early, meaning no account was
        ' given on either side.
        If t.Columns.Count = 0 Then MsgBox("Chưa chọn tài khoản.", MsgBoxStyle.Exclamation) : Return
        ' For example, finished goods 500 and materials 320 give a difference of 180; it is
        ' negative when materials exceed goods.
        Dim r = t.Rows.Add() : r("dien_giai") = "Chênh lệch" : r("so_tien") = tp - nl
        ' Each column spec is field, caption and width separated by "|".
        AccReport("SỔ ĐỐI CHIẾU CÔNG NỢ", AccPeriod(ValNgayCT1, ValNgayCT2, ValNgayIn), t, "ngay_ct|Ngày|70", "so_ct|Số CT|80", "dien_giai|Diễn giải|180", "tk_no|TK nợ|50", "ma_dtpn_no|ĐT nợ|60", "tk_co|TK có|50", "ma_dtpn_co|ĐT có|60", "so_tien|Số tiền|90")
    End Sub
End Class
