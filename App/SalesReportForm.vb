Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports System.Math
Partial Public NotInheritable Class SalesReportForm
    Inherits System.Windows.Forms.Form

    Private connection As SqlConnection
    Private command As SqlCommand
    Private excelApp As Microsoft.Office.Interop.Excel.Application
    Private excelWorkbook As Microsoft.Office.Interop.Excel.Workbook
    Private excelSheet As Microsoft.Office.Interop.Excel.Worksheet
    Dim textValue1 As String
    Dim textValue2 As String
    Dim textValue3 As String
    Dim textValue4 As String
    Dim textValue5 As String
    Dim textValue6 As String
    Dim fromDate As Date
    Dim toDate As Date
    Dim printDate As Date
    Dim textValue7 As String
    Dim textValue8 As String
    Dim textValue9 As String
    Dim textValue10 As String
    Dim countValue As Integer
    Dim textValue11 As String
    Dim textValue12 As String
    Dim textValue13 As String
    Dim textValue14 As String
    Dim textValue15 As String
    Dim stringList1 As List(Of String)
    Dim stringList2 As List(Of String)
    Dim integerList As List(Of Integer)

    ''' <summary>
    ''' With Just My Code on, the debugger treats this constructor as non-user code and steps over
    ''' it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent, which creates the controls. Wiring the control events
        ' before it would call AddHandler on Nothing and throw.
        AddHandler Me.FormClosing, AddressOf SalesReportForm_FormClosing
        ' Each event is wired here with AddHandler, so also giving one of these handlers a Handles
        ' clause for the same event would make it run twice.
        AddHandler Me.KeyDown, AddressOf SalesReportForm_KeyDown
        AddHandler Me.Load, AddressOf SalesReportForm_Load
        AddHandler MonthCombo.SelectionChanged, AddressOf MonthCombo_SelectionChanged
        AddHandler ListAllButton.Click, AddressOf ListAllButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler RegionCombo.KeyDown, AddressOf RegionCombo_KeyDown
        AddHandler SalesRepCombo.KeyDown, AddressOf SalesRepCombo_KeyDown
        AddHandler VoucherCodeCombo.KeyDown, AddressOf VoucherCodeCombo_KeyDown
        AddHandler Cbo_So_hopdong.KeyDown, AddressOf Cbo_So_hopdong_KeyDown
        AddHandler CustomerCombo.KeyDown, AddressOf CustomerCombo_KeyDown
        AddHandler Cbo_nhom_hh.KeyDown, AddressOf Cbo_nhom_hh_KeyDown
        AddHandler DmcoCombo.KeyDown, AddressOf DmcoCombo_KeyDown
        AddHandler OutletCombo.KeyDown, AddressOf OutletCombo_KeyDown
    End Sub
    ''' <summary>
    ''' Fills the from, to and print date editors from the month combo, then loads the customer,
    ''' contract and voucher code lists from their tables. The revenue account list is filled from
    ''' the first column of each row that AccQuery returns for SqlRevenueAccounts, with no
    ''' parameters.
    ''' </summary>
    Private Sub SalesReportForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        SbInitPeriod(MonthCombo, FromDateEditor, TxtDenNgay, PrintDateEditor)
        SbFill(CustomerCombo, "SELECT Ma_kh, ten_kh FROM dmkh ORDER BY Ma_kh")
        SbFill(Cbo_So_hopdong, "SELECT So_hop_dong, Ma_kh FROM Vc_hop_dong ORDER BY So_hop_dong")
        SbFill(VoucherCodeCombo, "SELECT ma_ct, ten_ct FROM dmct ORDER BY ma_ct")
        RevenueListCombo.Items.AddRange(AccQuery(SqlRevenueAccounts, {}).Rows.Cast(Of DataRow)().Select(Function(r) r(0)).ToArray())
        ' CheckedIndex 0 is not matched by Case 1 or Case 2 in OkButton_Click, so the line-by-line
        ' listing is the default report.
        PrintTemplateOptions.CheckedIndex = 0
    End Sub

    Private Sub SalesReportForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        ' ConnectionState.Closed is 0, so this closes the connection in every other state. The
        ' Nothing check avoids a NullReferenceException if no connection was ever created.
        If connection IsNot Nothing AndAlso connection.State <> 0 Then connection.Close()
    End Sub

    Private Sub SalesReportForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Key_F gets the form itself along with the key arguments. The form's KeyDown sees keys
        ' pressed inside child controls only when KeyPreview is set.
        Key_F(Me, e)
    End Sub

    Private Sub MonthCombo_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' SelectedIndex is zero-based, so the first entry passes 1 and the third passes 3. With no
        ' selection, SelectedIndex is -1 and 0 is passed.
        RevSetMonth(MonthCombo.SelectedIndex + 1, FromDateEditor, TxtDenNgay)
    End Sub

    ''' <summary>Every customer, contract, voucher code and revenue account: the filters are cleared.</summary>
    Private Sub ListAllButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' OkButton_Click reads the Text of these combos, not their selection, so Text must be
        ' emptied as well. Setting SelectedIndex to -1 alone can leave typed text behind. Only
        ' these four are reset; the other combos keep their values.
        For Each c As ComboBox In {CustomerCombo, Cbo_So_hopdong, VoucherCodeCombo, RevenueListCombo}
            c.SelectedIndex = -1 : c.Text = ""
        Next
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>The sales of the period (invoices' goods lines) for the filters chosen: line by line, or totalled by customer or by item.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim d1, d2 As Date
        ' SbPeriod fills d1 and d2 through its ByRef arguments. When it returns False, no query
        ' runs and no report is shown.
        If Not SbPeriod(FromDateEditor, TxtDenNgay, d1, d2) Then Return
        ' The same argument collection a is passed to every SbEq call and to the query builder, so
        ' all the conditions and the period share one set of parameters.
        Dim a = SbArgs(d1, d2), code = VoucherCodeCombo.Text.Trim()
        ' The filter is SbSales followed by one SbEq clause for each of customer, contract and
        ' revenue account. Only the revenue account clause gets the extra True argument. The
        ' voucher code is not part of w; it goes to SbTotals or SbLines on its own.
        Dim w = SbSales & SbEq("c.ma_kh", CustomerCombo.Text, a) & SbEq("c.so_hop_dong", Cbo_So_hopdong.Text, a) & SbEq("c.tk_co", RevenueListCombo.Text, a, True)
        Dim period = AccPeriod(d1, d2, PrintDateEditor.Value)
        ' Index 1 groups by c.ma_kh and labels rows with k.ten_kh. Index 2 groups by c.ma_vt with
        ' v.Ten_vt. Any other index, including -1, gives the line listing.
        Select Case PrintTemplateOptions.CheckedIndex
            ' The same column set is given to SbSort, which orders by SortTextEdit's text, and to
            ' AccReport.
            Case 1 : AccReport("DOANH SỐ BÁN HÀNG THEO KHÁCH HÀNG", period, SbSort(SbTotals(code, "c.ma_kh", "k.ten_kh", w, a), SortTextEdit.Text, SbTotalColumns), SbTotalColumns)
            Case 2 : AccReport("DOANH SỐ BÁN HÀNG THEO MẶT HÀNG", period, SbSort(SbTotals(code, "c.ma_vt", "v.Ten_vt", w, a), SortTextEdit.Text, SbTotalColumns), SbTotalColumns)
            Case Else : AccReport("BẢNG KÊ BÁN HÀNG", period, SbSort(SbLines(code, w, a), SortTextEdit.Text, SbLineColumns), SbLineColumns)
        End Select
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' When focus reaches the progress bar, for example by tabbing, it is passed on to the OK
        ' button.
        OkButton.Focus()
    End Sub

    Private Sub RegionCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' All eight combo KeyDown handlers make this same AccEnterTab call, so a change there
        ' affects every one of them.
        AccEnterTab(e)
    End Sub

    Private Sub SalesRepCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VoucherCodeCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub Cbo_So_hopdong_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CustomerCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub Cbo_nhom_hh_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub DmcoCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub OutletCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
End Class
