' Collects a period, an account or account list, a partner or partner group and code-character
' filters, then prints a partner debt summary. The load handler fills the lookups and sets
' defaults before any print. The list checkbox decides whether the single account lookup or the
' account list feeds the filter. On print, the filter text and its parameter list are built
' together. Balances are fetched once for the detail level and once per total level into one
' table. The rows are then sorted by their joined key, so each total row lands ahead of the rows
' it sums, and the grand total is appended last.
Imports DataTable = System.Data.DataTable
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient
Imports System.Math

Public NotInheritable Class ReportPrintForm12
    Private mv_TenKhoHang As String
    Private mv_MaKhoHang As String
    Private mv_TenKhoHang_Cu As String
    Private mv_ChonCacKyTu As String
    Private mv_LoaiTien As String
    Private mv_NgoaiTe As String
    Private mv_So_The_Tien_To_Tu_Ngay_Den_Ngay As String
    Private mv_DenNgay As String
    Private mv_TuNgay As String
    Private mv_Model As String
    Private mv_ListMadia As String
    Private mv_TenNhomVatTu As String
    Private mv_Manhom As String

    Private mv_DauKy As Date
    Private mv_CuoiKy As Date
    Private mv_NgayLamViec As Date

    Private mv_MaDTPN As String
    Private mv_Matk_th As String
    Private mv_KyHieu_SXE As String
    Private mv_DsTaiKhoan_In As String

    Private mv_Tu_So_Ky_Tu As Integer
    Private mv_Den_So_Ky_Tu As Integer
    Private mv_So_Dong_Trong_So_Chi_Tiet As Integer
    Private mv_So_Dong_Trong_So_Tong_Hop As Integer
    ' Khai bao bien 
    Dim m_ExcelApp As Excel.Application
    Dim mv_Duong_Dan_Template As String
    Dim mv_Template As String
    Dim m_ExcelBook As Excel.Workbook
    Dim mw_Sheet_Data As Excel.Worksheet
    Dim mw_Sheet_Temp As Excel.Worksheet
    Dim m_Sheet_Temp_1 As Excel.Worksheet
    Dim m_Connect As SqlClient.SqlConnection
    Dim m_Command As SqlClient.SqlCommand

    Public Sub New()
        InitializeComponent()
        AddHandler MadmLookUp.KeyDown, AddressOf MadmLookUp_KeyDown
        AddHandler PrintByListCheck.CheckedChanged, AddressOf PrintByListCheck_CheckedChanged
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler Prg.Enter, AddressOf Prg_Enter
        AddHandler ChooseAccountsButton.Click, AddressOf ChooseAccountsButton_Click
        ' Both account buttons share one handler, which tells them apart by sender.
        AddHandler ListAccountsButton.Click, AddressOf ChooseAccountsButton_Click
    End Sub

    Private Sub ReportPrintForm12_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        AccFill(AccountCodeLookUp, SqlAccounts) : AccFill(MadmLookUp, SqlPartners) : AccFill(txt_MaNhom, SqlPartnerGroups)
        CurrencyComboBox.SelectedIndex = 0 : ModelComboBox.SelectedIndex = 0 : PrintStyleRadio.SelectedIndex = 0
        ' Called directly so the enabled state of the account lookup and list matches the checkbox
        ' before the user touches either.
        PrintByListCheck_CheckedChanged(sender, e)
        AccInitPeriod(MonthComboBox, FromDateEdit, ToDateEdit, PrintDateEdit)
    End Sub

    Private Sub MadmLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Delete clears the partner so no partner filter applies; any other key goes to
        ' AccEnterTab.
        If e.KeyCode = Keys.Delete Then MadmLookUp.EditValue = Nothing Else AccEnterTab(e)
    End Sub

    Private Sub PrintByListCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccountCodeLookUp.Enabled = Not PrintByListCheck.Checked
        AccountListEdit.Enabled = PrintByListCheck.Checked
    End Sub

    ''' <summary>"Chọn TK" adds the account chosen to the list, "Tất cả TK" puts every debt account in it; the list is then printed.</summary>
    Private Sub ChooseAccountsButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        If sender Is ListAccountsButton Then AccountListEdit.Text = AccAll(True) Else AccChoose(AccountListEdit)
        ' Setting Checked raises PrintByListCheck_CheckedChanged, so an empty list switches back
        ' to the single-account lookup.
        PrintByListCheck.Checked = AccountListEdit.Text <> ""
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthComboBox, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub Prg_Enter(ByVal sender As Object, ByVal e As EventArgs)
        PrintButton.Focus()
    End Sub

    ''' <summary>
    ''' Print: each partner's (or group's) opening balance, movements and closing balance on the account(s) chosen, for the partner, group and code characters chosen;
    ''' by account and/or partner group when asked, each band led by its total row when asked; partners with nothing left out unless asked; quantities when asked.
    ''' </summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' When BookPeriod returns False, nothing is printed.
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, mv_DauKy, mv_CuoiKy, mv_NgayLamViec) Then Return
        mv_MaDTPN = AccValue(MadmLookUp) : mv_Manhom = AccValue(txt_MaNhom) : mv_DsTaiKhoan_In = AccountListEdit.Text
        ' AccCondition and the later condition builders add their values to a, so the WHERE text
        ' and its parameters stay in step; an empty result means no account was given.
        Dim a As New List(Of Object), w = AccCondition("s.Tk", AccValue(AccountCodeLookUp), mv_DsTaiKhoan_In, PrintByListCheck.Checked, True, a)
        If w = "" Then MsgBox("Chưa chọn tài khoản.", MsgBoxStyle.Exclamation) : Return
        w &= AccPartnerCondition(a, mv_Manhom, mv_MaDTPN, "", "", "") & AccCutCondition("s.Ma_dtpn", FromCharEdit.Text, ToCharEdit.Text, CodeGroupEdit.Text, SymbolEdit.Text, a)
        Dim byGroup = PrintStyleRadio.SelectedIndex = 1, bands As New List(Of String), join = " LEFT JOIN dmdtpn d ON d.Ma_dtpn = s.Ma_dtpn", nt = CurrencyComboBox.SelectedIndex = 1
        If TotalByAccountCheck.Checked Then bands.Add("s.Tk")
        ' When printing by group the leaf key is already the group, so the group band is only
        ' added in partner mode.
        If Not byGroup AndAlso (Opt_InTheoNhom.Checked OrElse TotalByGroupCheck.Checked) Then bands.Add("ISNULL(d.Ma_nhom, '')")
        ' Keys join the bands with ' / ', e.g. '131 / N1 / KH01' for account 131, group N1 and
        ' partner KH01; Clone gives r the same columns with no rows.
        Dim t = AccBalances(mv_DauKy, mv_CuoiKy, String.Join(" + ' / ' + ", bands.Concat({If(byGroup, "ISNULL(d.Ma_nhom, '')", "s.Ma_dtpn")})), If(byGroup, "d.Ma_nhom", "d.Ten_dtpn"), join, w, a, nt), r = t.Clone()
        For i = 1 To bands.Count
            ' Level i sums by the first i bands, giving keys such as '131' or '131 / N1'; a group
            ' level is only summed when group totals are asked, otherwise the group band just
            ' orders the rows.
            If bands(i - 1) = "s.Tk" OrElse TotalByGroupCheck.Checked Then t.Merge(AccBalances(mv_DauKy, mv_CuoiKy, String.Join(" + ' / ' + ", bands.Take(i)), AccArg(a, "Cộng"), join, w, a, nt))
        Next
        ' Ordinal order puts a prefix before longer keys, so '131' precedes '131 / N1', which
        ' precedes '131 / N1 / KH01'; rows whose values in columns 2 to 5 are all zero are dropped
        ' unless Opt_Intatcatkcn is checked.
        For Each x In t.Rows.Cast(Of DataRow)().Where(Function(y) Not IsDBNull(y("Ma")) AndAlso (Opt_Intatcatkcn.Checked OrElse Enumerable.Range(2, 4).Any(Function(k) CDec(y(k)) <> 0))).OrderBy(Function(y) CStr(y("Ma")), StringComparer.Ordinal)
            r.Rows.Add(x.ItemArray)
        Next
        ' The row with a null Ma is kept out of the sort and added after every keyed row.
        r.Rows.Add(t.Rows.Cast(Of DataRow)().First(Function(y) IsDBNull(y("Ma"))).ItemArray)
        ' The two quantity columns follow the balance columns, and PrintQuantityCheck's state is
        ' passed to AccColumns with them.
        AccReport("TỔNG HỢP CÔNG NỢ", AccPeriod(mv_DauKy, mv_CuoiKy, mv_NgayLamViec), r, AccColumns(BalanceColumns.Concat({"Sl_no|SL nợ|50", "Sl_co|SL có|50"}).ToArray(), PrintQuantityCheck.Checked))
    End Sub
End Class
