#Region "Imports"

Imports System.Data.SqlClient
Imports Microsoft.Office.Interop

#End Region

Partial Public Class ReportPrintForm14

    Dim cnnstr As SqlConnection
    Dim cmd As SqlCommand
    Dim Sql, Sqlstring, MaCty, Madvcs, _soct_tu, _soct_den, Namhd, Thang As String
    ''' <summary>
    ''' These Date fields hold Date.MinValue, not Nothing, until assigned.
    ''' </summary>
    Dim _ngayct, Tu_ngay, Den_ngay As Date
    ''' <summary>
    ''' An assigned instance is Excel running in its own process.
    ''' </summary>
    Dim _app As Excel.Application
    Private strTenCty, strDiaChi, strDienThoai, strSoFax As String
    Dim Fs, FName, St As String
    Dim NamSua, LoaiKho As String
    Dim Diachi, madvcs_str, KytuNgay As String
    Dim RowIndex As Integer

    Private Sub ReportPrintForm14_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        AccFill(AccountCodeEdit, SqlAccounts) : AccFill(ObjectCodeEdit, SqlPartners)
        AccFill(GroupCodeEdit, SqlPartnerGroups) : AccFill(BranchCodeEdit, SqlPartnerGroups1)
        TemplateRadio.SelectedIndex = 0
        AccInitPeriod(MonthComboBox, FromDateEdit, ToDateEdit, PrintDateEdit)
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthComboBox.SelectedIndexChanged
        AccSetMonth(MonthComboBox, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    ''' <summary>The accounts that "all accounts" takes: those with partners' vouchers.</summary>
    Private Sub ListAccountsButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListAccountsButton.Click
        MsgBox(AccAll(True), MsgBoxStyle.Information, "Tài khoản công nợ")
    End Sub

    ''' <summary>Print: the partners' balances on the account(s), group by group with each group's total, or the groups' totals alone.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintButton.Click
        ' When BookPeriod returns False the print stops here, and no query or report runs.
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, Tu_ngay, Den_ngay, _ngayct) Then Return
        ' The list a is passed to AccCondition, AccPartnerCondition and AccBalances in turn, so
        ' the same instance must reach all three.
        Dim a As New List(Of Object), w = AccCondition("s.Tk", AccValue(AccountCodeEdit), AccAll(True), AllAccountsCheck.Checked, True, a)
        ' An empty condition means no account was chosen, so the user is warned and nothing is
        ' printed.
        If w = "" Then MsgBox("Chưa chọn tài khoản.", MsgBoxStyle.Exclamation) : Return
        ' The partner filters are appended with &=, so they narrow the account condition rather
        ' than replace it.
        w &= AccPartnerCondition(a, AccValue(GroupCodeEdit), AccValue(ObjectCodeEdit), "", AccValue(BranchCodeEdit), "")
        ' DataTable.Clone copies only the columns of b, so t starts with no rows and is filled in
        ' order below.
        Dim b = AccBalances(Tu_ngay, Den_ngay, "s.Ma_dtpn", "d.Ten_dtpn", " LEFT JOIN dmdtpn d ON d.Ma_dtpn = s.Ma_dtpn", w, a, False), t = b.Clone()
        ' Ma_dtpn must be unique, or ToDictionary throws; a null Ma_nhom becomes an empty key.
        Dim groups = AccQuery("SELECT Ma_dtpn, ISNULL(Ma_nhom, '') FROM dmdtpn", {}).Rows.Cast(Of DataRow)().ToDictionary(Function(r) CStr(r(0)), Function(r) CStr(r(1)))
        Dim rows = b.Rows.Cast(Of DataRow)().Where(Function(r) Not IsDBNull(r("Ma"))).ToList()
        t.Columns.Add("Nhom")
        ' Partners missing from dmdtpn fall into the "" group with ungrouped ones. That key sorts
        ' first: for P1 in group A and P2 missing, "" prints before "A".
        For Each g In rows.GroupBy(Function(r) If(groups.ContainsKey(CStr(r("Ma"))), groups(CStr(r("Ma"))), "")).OrderBy(Function(x) x.Key)
            If TemplateRadio.SelectedIndex = 0 Then
                ' Only template 0 copies each partner row with its group. Any other template keeps
                ' just the subtotal rows.
                For Each r In g : t.Rows.Add(r.ItemArray).Item("Nhom") = g.Key : Next
            End If
            Dim s = t.Rows.Add() : s("Nhom") = g.Key : s("Ten") = "Cộng nhóm " & g.Key
            ' Columns 2 to 11 are summed per group, so two partners holding 100 and 50 give 150.
            For i = 2 To 11 : s(i) = g.Sum(Function(r) CDec(r(i))) : Next
        Next
        ' The last row of b is appended unchanged after all groups.
        t.Rows.Add(b.Rows(b.Rows.Count - 1).ItemArray)
        AccReport("DANH SÁCH CÔNG NỢ THEO NHÓM", AccPeriod(Tu_ngay, Den_ngay, _ngayct), t, {"Nhom|Nhóm|50"}.Concat(BalanceColumns).ToArray())
    End Sub
End Class
