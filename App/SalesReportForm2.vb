' Builds a sales report for a chosen period, totalled by account, with optional customer,
' contract, voucher-code and revenue-account filters. Load fills the pick lists and the period
' controls, and picking a month rewrites the from and to dates. OkButton_Click reads the controls'
' text, builds the filter, then totals and sorts the rows and hands the table to AccReport. Key
' presses on the form go through Key_F, and Enter in the combo boxes goes through AccEnterTab.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop.Excel
Public NotInheritable Class SalesReportForm2

    Dim cnn As SqlConnection
    Dim cmd As SqlCommand
    Dim xlApp As Microsoft.Office.Interop.Excel.Application, xlBook As Microsoft.Office.Interop.Excel.Workbook, xlSheet As Microsoft.Office.Interop.Excel.Worksheet

    Dim svung As String, scn As String, ssua As String, smakh As String, snhomhh As String, sma_nv_ban As String
    Dim sfromdate As Date, sTodate As Date, spre_date As Date
    Dim smadmco As String, smatiepthi As String

    Dim sNgayIn As String
    Dim soption As String, iCount As Integer, snguon As String
    Dim shopdong As String
    Dim scurrency As String
    Dim sma_dm As String
    Dim stk_doanhthu As String

    Dim colName As List(Of String)
    Dim head1 As List(Of String)
    Dim colWidth As List(Of Integer)

    Public Sub New()
        InitializeComponent()
        ' Events are wired here rather than with Handles, so a handler missing from this list
        ' never runs.
        AddHandler Me.FormClosing, AddressOf SalesReportForm2_FormClosing
        AddHandler Me.KeyDown, AddressOf SalesReportForm2_KeyDown
        AddHandler Me.Load, AddressOf SalesReportForm2_Load
        AddHandler MonthComboEditor.SelectionChanged, AddressOf MonthComboEditor_SelectionChanged
        AddHandler ListAllButton.Click, AddressOf ListAllButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler RegionCombo.KeyDown, AddressOf RegionCombo_KeyDown
        AddHandler SalesStaffCombo.KeyDown, AddressOf SalesStaffCombo_KeyDown
        AddHandler VoucherCombo.KeyDown, AddressOf VoucherCombo_KeyDown
        AddHandler ContractCombo.KeyDown, AddressOf ContractCombo_KeyDown
        AddHandler CustomerCombo.KeyDown, AddressOf CustomerCombo_KeyDown
        AddHandler Cbo_nhom_hh.KeyDown, AddressOf Cbo_nhom_hh_KeyDown
        AddHandler CompanyCombo.KeyDown, AddressOf CompanyCombo_KeyDown
        AddHandler Cbo_ma_tiep_thi.KeyDown, AddressOf Cbo_ma_tiep_thi_KeyDown
    End Sub

    Private Sub SalesReportForm2_Load(ByVal sender As Object, ByVal e As EventArgs)
        SbInitPeriod(MonthComboEditor, FromDateEditor, TxtDenNgay, PrintDateEditor)
        SbFill(CustomerCombo, "SELECT Ma_kh, ten_kh FROM dmkh ORDER BY Ma_kh")
        SbFill(ContractCombo, "SELECT So_hop_dong, Ma_kh FROM Vc_hop_dong ORDER BY So_hop_dong")
        SbFill(VoucherCombo, "SELECT ma_ct, ten_ct FROM dmct ORDER BY ma_ct")
        ' The revenue account list gets one item per row returned by SqlRevenueAccounts, run with
        ' no arguments, and each item is the row's first column.
        RevenueListEditor.Items.AddRange(AccQuery(SqlRevenueAccounts, {}).Rows.Cast(Of DataRow)().Select(Function(r) r(0)).ToArray())
        ' Index 0 is the revenue (credit) account layout; OkButton_Click treats index 1 as the
        ' debited-account layout.
        PrintTemplateOptions.CheckedIndex = 0
    End Sub

    Private Sub SalesReportForm2_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        ' State 0 is ConnectionState.Closed, so a connection that was never opened or is already
        ' closed is left alone.
        If cnn IsNot Nothing AndAlso cnn.State <> 0 Then cnn.Close()
    End Sub

    Private Sub SalesReportForm2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    Private Sub MonthComboEditor_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Indexes are zero-based, so the first entry gives month 1 and the twelfth gives month 12.
        RevSetMonth(MonthComboEditor.SelectedIndex + 1, FromDateEditor, TxtDenNgay)
    End Sub

    ''' <summary>Every customer, contract, voucher code and revenue account: the filters are cleared.</summary>
    Private Sub ListAllButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Only these four filters are cleared; the region, staff, goods-group, company and
        ' marketing combos keep their text. OkButton_Click reads the filters from Text, so the
        ' text is emptied as well as the selection.
        For Each c As ComboBox In {CustomerCombo, ContractCombo, VoucherCombo, RevenueListEditor}
            c.SelectedIndex = -1 : c.Text = ""
        Next
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>The sales of the period totalled by account: by revenue account (credit) or by the account debited (receivable, cash).</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim d1, d2 As Date
        ' If SbPeriod rejects the dates, the click ends and no report is built.
        If Not SbPeriod(FromDateEditor, TxtDenNgay, d1, d2) Then Return
        ' The grouping column follows the layout option: c.tk_no when index 1 is checked,
        ' otherwise c.tk_co.
        Dim a = SbArgs(d1, d2), byDebit = PrintTemplateOptions.CheckedIndex = 1, key = If(byDebit, "c.tk_no", "c.tk_co")
        ' Every SbEq call adds to the shared argument set a. The revenue account filter stays on
        ' c.tk_co in both layouts, so with account 5111 chosen in the debit layout, the totals are
        ' per debited account but only for entries credited to 5111.
        Dim w = SbSales & SbEq("c.ma_kh", CustomerCombo.Text, a) & SbEq("c.so_hop_dong", ContractCombo.Text, a) & SbEq("c.tk_co", RevenueListEditor.Text, a, True)
        ' The voucher code is trimmed before totalling. Rows are keyed by the chosen column with
        ' t.Ten_tk as the name, then ordered by the sort box text over the same SbTotalColumns
        ' that the report later receives.
        Dim t = SbSort(SbTotals(VoucherCombo.Text.Trim(), key, "t.Ten_tk", w, a), SortTextEdit.Text, SbTotalColumns)
        ' The title switches with the layout, and the printed period comes from the two dates plus
        ' the print date box.
        AccReport("DOANH SỐ BÁN HÀNG THEO " & If(byDebit, "TÀI KHOẢN NỢ", "TÀI KHOẢN DOANH THU"), AccPeriod(d1, d2, PrintDateEditor.Value), t, SbTotalColumns)
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' When focus lands on the progress bar it is moved to the OK button, so tabbing past the
        ' bar reaches the button.
        OkButton.Focus()
    End Sub

    Private Sub RegionCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' This handler and the seven combo KeyDown handlers below all pass the key to AccEnterTab.
        AccEnterTab(e)
    End Sub

    Private Sub SalesStaffCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VoucherCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ContractCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CustomerCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub Cbo_nhom_hh_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CompanyCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub Cbo_ma_tiep_thi_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

End Class
