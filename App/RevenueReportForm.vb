' A form that builds a revenue report from the database. On load it fills the lookups and the two
' account lists and sets the period editors. Choosing a month resets the date range. OK reads the
' period and the filters, builds a condition string and one argument set, and passes the result to
' AccReport in one of three layouts.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Public Class RevenueReportForm

    Dim Cnn As SqlConnection
    Private CMD As SqlCommand
    Private xls As Excel.Application
    Private wb As Excel.Workbook
    Private sh As Excel.Worksheet
    Dim sDS_TK_DOANH_THU, NgayCt, NgayCt1, NgayCt2 As String
    Dim Mau_In, ReportType As String
    Dim tu_ngay_nx, den_ngay_nx, ngay_in As Date
    Dim ConfigPeriod, Period, PrevPeriod As String
    Dim StKH_Begin, StKH_End As String
    Dim CurFmt, CurDecimals As String
    Dim sReport_Name, LgCah, couter As String
    Dim so_hopdong_us, makh_us, ma_vung_us, nv_ban_us, ma_nt_us, ma_nhom_hh_us, ma_nhom_NH, check_nhom_NH As String
    Dim TU_NGAY, DEN_NGAY, THANG, ma_ct As String
    Dim dstkno, dstkdoanhthu, ma_tiep_thi As String
    '---------------------------------------
    Dim count As Integer
    Dim m_Report_name As List(Of String)
    Dim m_Report_title As List(Of String)
    Dim dic_salf As List(Of Integer)
    '---------------------------------
    Private Sub RevenueReportForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The month, from-date, to-date and print-date editors are set up together, so the month
        ' choice and the date range start in step.
        SbInitPeriod(MonthEditor, FromDateEditor, ToDateEditor, PrintDateEditor)
        AccFill(CustomerLookUp, "SELECT Ma_kh, ten_kh FROM dmkh ORDER BY Ma_kh")
        AccFill(ContractLookUp, "SELECT So_hop_dong, Ma_kh FROM Vc_hop_dong ORDER BY So_hop_dong")
        AccFill(VoucherLookUp, "SELECT ma_ct, ten_ct FROM dmct ORDER BY ma_ct")
        AccFill(CustomerGroupLookUp, "SELECT DISTINCT Nhom_Kh_char01 FROM dmkh WHERE Nhom_Kh_char01 <> '' ORDER BY Nhom_Kh_char01")
        AccFill(ProductGroupLookUp, SqlItemGroups)
        ' Only the first column of each returned row is added to the list.
        RevenueAccountEditor.Items.AddRange(AccQuery(SqlRevenueAccounts, {}).Rows.Cast(Of DataRow)().Select(Function(r) r(0)).ToArray())
        ' The debit list holds only accounts whose code begins with 11 or 13.
        DebitAccountEditor.Items.AddRange(AccQuery("SELECT Tk FROM dmtk WHERE Tk LIKE '11%' OR Tk LIKE '13%' ORDER BY Tk", {}).Rows.Cast(Of DataRow)().Select(Function(r) r(0)).ToArray())
        ' Index 0 falls to Case Else in OkButton_Click, so the customer-totals layout is the
        ' default.
        TemplateOptionSet.CheckedIndex = 0
    End Sub

    Private Sub MonthEditor_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthEditor.SelectionChanged
        ' SelectedIndex is zero-based, so one is added before it is passed to RevSetMonth.
        RevSetMonth(MonthEditor.SelectedIndex + 1, FromDateEditor, ToDateEditor)
    End Sub

    Private Sub ListAllButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListAllButton.Click
        ' Checking every "all" box makes pick return an empty string for each lookup.
        For Each c In {PrintAllCustomersCheck, PrintAllContractsCheck, PrintAllVouchersCheck, PrintAllCustomerGroupsCheck, PrintAllProductGroupsCheck}
            c.Checked = True
        Next
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    ''' <summary>
    ''' Revenue of the period on the revenue account chosen (credit) against the debit account chosen, totalled by customer
    ''' or by item, or line by line; a lookup left empty or its "all" checked filters nothing.
    ''' </summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        Dim d1, d2 As Date
        ' If SbPeriod returns False, no report is built.
        If Not SbPeriod(FromDateEditor, ToDateEditor, d1, d2) Then Return
        ' pick gives an empty string when the "all" box is checked, and the lookup's value
        ' otherwise.
        Dim a = SbArgs(d1, d2), pick = Function(l As DevExpress.XtraEditors.GridLookUpEdit, all As CheckBox) If(all.Checked, "", AccValue(l))
        ' w starts from SbSales and adds one SbEq fragment per filter, each given the same a. The
        ' two account filters pass True as a fourth argument and the lookups do not.
        Dim w = SbSales & SbEq("c.tk_co", RevenueAccountEditor.Text, a, True) & SbEq("c.tk_no", DebitAccountEditor.Text, a, True) & SbEq("c.ma_kh", pick(CustomerLookUp, PrintAllCustomersCheck), a) &
            SbEq("c.so_hop_dong", pick(ContractLookUp, PrintAllContractsCheck), a) & SbEq("k.Nhom_Kh_char01", pick(CustomerGroupLookUp, PrintAllCustomerGroupsCheck), a) & SbEq("v.Ma_nhom", pick(ProductGroupLookUp, PrintAllProductGroupsCheck), a)
        ' The voucher code is not put in w. It goes to SbTotals or SbLines as its own argument.
        Dim code = pick(VoucherLookUp, PrintAllVouchersCheck), period = AccPeriod(d1, d2, PrintDateEditor.Value)
        ' Index 1 totals by c.ma_vt. Index 2 lists lines with columns chosen by four print checks.
        ' Any other index totals by c.ma_kh.
        Select Case TemplateOptionSet.CheckedIndex
            Case 1 : AccReport("BÁO CÁO DOANH THU THEO MẶT HÀNG", period, SbTotals(code, "c.ma_vt", "v.Ten_vt", w, a), SbTotalColumns)
            Case 2 : AccReport("BẢNG KÊ DOANH THU", period, SbLines(code, w, a), SbColumns(PrintCustomerCheck, PrintContractCheck, PrintProductGroupCheck, PrintProjectCheck))
            Case Else : AccReport("BÁO CÁO DOANH THU THEO KHÁCH HÀNG", period, SbTotals(code, "c.ma_kh", "k.ten_kh", w, a), SbTotalColumns)
        End Select
    End Sub
End Class
