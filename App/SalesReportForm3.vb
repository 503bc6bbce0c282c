Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports Infragistics.Win.UltraWinGrid
''' <summary>
''' Designer half of this partial class declares the controls and Dispose; this half holds the
''' form-level report state.
''' </summary>
Public NotInheritable Class SalesReportForm3
    Dim cnnExcel As SqlConnection
    Dim cmdExcel As SqlCommand
    Dim xlapp As Excel.Application
    Dim xlworkbooks As Excel.Workbook
    Dim xlsheet As Excel.Worksheet
    Dim Ngay_ht As String
    Dim so_ct0 As String
    Dim so_ct0_unicode As String
    Dim so_ct As String
    Dim so_ct_unicode As String
    Dim t_tien_nt As String
    ''' <summary>
    ''' Value-type fields hold DateTime.MinValue until assigned, never Nothing, so a null check
    ''' cannot detect an unset date.
    ''' </summary>
    Dim ngay_in As DateTime
    Dim Ngay_ct1 As DateTime
    Dim Ngay_ct2 As DateTime
    Dim so_ct_tu As String
    Dim so_ct_den As String
    Dim phai_thu As String
    Dim t_tt_nt As String
    Dim STT_HD As Integer
    Dim Ma_Cty As String
    Dim Ma_Nvien As String
    Dim Dien_giai As String
    Dim Dien_giai_unicode As String
    Dim Ma_Vc As String

    Dim arrFieldHd As List(Of String)
    Dim arrFieldNotSum As List(Of String)
    Dim arrPostSum As List(Of Integer)
    ''' <summary>
    ''' Runs once on open: fills the four lookups and the revenue-account list from the database,
    ''' then selects option 0, so the totals report is the default until the user picks option 1.
    ''' </summary>
    Private Sub SalesReportForm3_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        SbInitPeriod(MonthComboEditor, FromDateEditor, ToDateEditor, PrintDateEditor)
        AccFill(ContractLookUp, "SELECT So_hop_dong, Ma_kh FROM Vc_hop_dong ORDER BY So_hop_dong")
        AccFill(CustomerLookUp, "SELECT Ma_kh, ten_kh FROM dmkh ORDER BY Ma_kh")
        AccFill(DocumentLookUp, "SELECT ma_ct, ten_ct FROM dmct ORDER BY ma_ct")
        AccFill(GoodsGroupLookUp, SqlItemGroups)
        RevenueListCombo.Items.AddRange(AccQuery(SqlRevenueAccounts, {}).Rows.Cast(Of DataRow)().Select(Function(r) r(0)).ToArray())
        TemplateOptionSet.CheckedIndex = 0
    End Sub

    Private Sub MonthComboEditor_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthComboEditor.SelectionChanged
        ' The combo's zero-based index becomes a month number, so the first entry (index 0) asks
        ' RevSetMonth for month 1 and rewrites both date editors.
        RevSetMonth(MonthComboEditor.SelectedIndex + 1, FromDateEditor, ToDateEditor)
    End Sub

    Private Sub ListAllButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListAllButton.Click
        ' Ticks the "all" box of each of the four lookups, which makes OkButton_Click ignore their
        ' selected values.
        For Each c In {PrintAllContractsCheck, PrintAllCustomersCheck, PrintAllDocumentsCheck, PrintAllGoodsGroupsCheck}
            c.Checked = True
        Next
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    ''' <summary>The sales of the period by contract: totalled per contract, or the lines of each contract with the columns checked; a lookup left empty or its "all" checked filters nothing.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        Dim d1, d2 As Date
        ' SbPeriod fills d1 and d2 by reference; when it returns False no report is built.
        If Not SbPeriod(FromDateEditor, ToDateEditor, d1, d2) Then Return
        ' The same argument object a is passed to every later SbEq call, so each filter adds to
        ' one shared set. pick yields "" whenever the matching "all" box is ticked, whatever the
        ' lookup holds.
        Dim a = SbArgs(d1, d2), pick = Function(l As DevExpress.XtraEditors.GridLookUpEdit, all As CheckBox) If(all.Checked, "", AccValue(l))
        ' Only rows with a non-empty contract number are kept. The revenue account comes straight
        ' from the combo's text rather than through pick, so it has no "all" box.
        Dim w = SbSales & " AND ISNULL(c.so_hop_dong, '') <> ''" & SbEq("c.so_hop_dong", pick(ContractLookUp, PrintAllContractsCheck), a) & SbEq("c.ma_kh", pick(CustomerLookUp, PrintAllCustomersCheck), a) & SbEq("c.tk_co", RevenueListCombo.Text, a, True) & SbEq("v.Ma_nhom", pick(GoodsGroupLookUp, PrintAllGoodsGroupsCheck), a)
        ' The document code is not part of w; it is passed separately to SbLines or SbTotals.
        Dim code = pick(DocumentLookUp, PrintAllDocumentsCheck), period = AccPeriod(d1, d2, PrintDateEditor.Value)
        If TemplateOptionSet.CheckedIndex = 1 Then
            ' Columns starting with "ma_vt" are dropped unless the goods-group box is checked.
            Dim cols = SbColumns(PrintCustomerCheck, PrintContractCheck, Nothing, PrintProjectCheck).Where(Function(c) PrintGoodsGroupCheck.Checked OrElse Not c.StartsWith("ma_vt"))
            AccReport("BẢNG KÊ BÁN HÀNG THEO HỢP ĐỒNG", period, SbLines(code, w, a), cols.ToArray())
        Else
            ' Totals are grouped by contract number and labelled with the customer name.
            AccReport("DOANH SỐ BÁN HÀNG THEO HỢP ĐỒNG", period, SbTotals(code, "c.so_hop_dong", "k.ten_kh", w, a), SbTotalColumns)
        End If
    End Sub
End Class
