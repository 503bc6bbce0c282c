Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks

Partial Public NotInheritable Class MonthlyReportForm
    Dim sqlConnection As SqlClient.SqlConnection
    Dim sqlCommand As SqlClient.SqlCommand
    Dim text1 As String
    Dim text2 As String
    Dim text3 As String
    Dim text4 As String
    Dim text5 As String
    Dim text6 As String
    Dim text7 As String
    Dim text8 As String
    Dim text9 As String
 
    Dim text10 As String

    Dim text11 As String
    Dim text12 As String
    Dim text13 As String
    Dim text14 As String
    Dim value1 As Long
    Dim value2 As Long
    Dim value3 As Long
    Dim value4 As Long
    Dim reportDate As Date
    Dim startDate As Date, endDate As Date

    Dim workbook As Microsoft.Office.Interop.Excel.Workbook
    ''' <summary>
    ''' One As clause applies to every name listed, so all four are typed Worksheet.
    ''' </summary>
    Dim sheet1, sheet2, sheet3, sheet4 As Microsoft.Office.Interop.Excel.Worksheet
    Dim excelApp As Microsoft.Office.Interop.Excel.Application

    ''' <summary>
    ''' Likewise all four are Integer.
    ''' </summary>
    Dim index1, index2, index3, index4 As Integer
    Dim commandBuilder As SqlClient.SqlCommandBuilder

    ''' <summary>
    ''' All events are wired here with AddHandler, so adding a Handles clause to any of these
    ''' methods would make it run twice per event.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' These must stay after InitializeComponent, which creates the controls; before it CmdExit
        ' and the rest are Nothing and AddHandler throws.
        AddHandler Load, AddressOf MonthlyReportForm_Load
        AddHandler FormClosed, AddressOf MonthlyReportForm_FormClosed
        AddHandler KeyDown, AddressOf MonthlyReportForm_KeyDown
        AddHandler CmdExit.Click, AddressOf CmdExit_Click
        AddHandler CmdPrint.Click, AddressOf CmdPrint_Click
        AddHandler ColorOptionSet.ValueChanged, AddressOf ColorOptionSet_ValueChanged
        AddHandler PrintDateEditor.KeyDown, AddressOf PrintDateEditor_KeyDown
        AddHandler MonthCombo.KeyDown, AddressOf MonthCombo_KeyDown
        AddHandler MonthCombo.SelectionChanged, AddressOf MonthCombo_SelectionChanged
        AddHandler MonthCombo.Click, AddressOf MonthCombo_Click
        AddHandler ToMonthCombo.SelectionChanged, AddressOf ToMonthCombo_SelectionChanged
        AddHandler ToMonthCombo.Click, AddressOf ToMonthCombo_Click
        AddHandler ToMonthCombo.KeyDown, AddressOf ToMonthCombo_KeyDown
        AddHandler FromMonthCombo.KeyDown, AddressOf FromMonthCombo_KeyDown
        AddHandler MonthTypeOptionSet.ValueChanged, AddressOf MonthTypeOptionSet_ValueChanged
    End Sub
    Private Sub MonthlyReportForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        For Each c In {MonthCombo, FromMonthCombo, ToMonthCombo}
            c.Items.AddRange(Enumerable.Range(1, 12).Cast(Of Object)().ToArray())
        Next
        CatCombo(AccountCombo, RevAccounts) : CatCombo(GroupCodeCombo, RevCustomerGroups) : CatCombo(txtMaNhom1, RevCustomers) : CatCombo(ResourceCombo, RevItems)
        AccountCombo.Text = "511"
        MonthCombo.SelectedIndex = G.Von_bang_ngay.Month - 1
        FromMonthCombo.SelectedIndex = 0 : ToMonthCombo.SelectedIndex = G.Von_bang_ngay.Month - 1
        PrintDateEditor.Value = Today
        ColorOptionSet.CheckedIndex = 0 : MonthTypeOptionSet.CheckedIndex = 1
    End Sub

    Private Sub MonthlyReportForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If sqlConnection IsNot Nothing Then sqlConnection.Dispose()
    End Sub

    Private Sub MonthlyReportForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub CmdExit_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Print: the revenue of each month from the first month to the last (one month alone when so chosen), for the account, customer group, customer and item chosen; then on to the next month when asked.</summary>
    Private Sub CmdPrint_Click(ByVal sender As Object, ByVal e As EventArgs)
        index1 = FromMonthCombo.SelectedIndex + 1 : index2 = ToMonthCombo.SelectedIndex + 1
        If MonthTypeOptionSet.CheckedIndex = 0 Then index1 = MonthCombo.SelectedIndex + 1 : index2 = index1
        If index1 < 1 OrElse index2 < index1 Then MsgBox("Tháng đầu phải trước tháng cuối.", MsgBoxStyle.Exclamation) : Return
        startDate = New Date(G.Von_bang_ngay.Year, index1, 1) : endDate = New Date(G.Von_bang_ngay.Year, index2, 1).AddMonths(1).AddDays(-1)
        Dim a As New List(Of Object), w = RevFilter(a, "k.Nhom_Kh_char01", GroupCodeCombo.Text, "s.ma_kh", txtMaNhom1.Text, "s.ma_vt", ResourceCombo.Text)
        Dim t = RevGroup(startDate, endDate, AccountCombo.Text, "MONTH(s.ngay_ct)", "MONTH(s.ngay_ct)", w, a)
        BookShow("PHÂN TÍCH DOANH THU THEO THÁNG", AccPeriod(startDate, endDate, PrintDateEditor.Value), t, RevColumns("Tháng"), ColorOptionSet.CheckedIndex = 0)
        ProgressBar.Position = ProgressBar.Properties.Maximum
        If JumpToNextMonthCheck.Checked AndAlso MonthCombo.SelectedIndex < 11 Then MonthCombo.SelectedIndex += 1
    End Sub

    Private Sub ColorOptionSet_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        HeaderLabel.ForeColor = If(ColorOptionSet.CheckedIndex = 0, Color.DarkBlue, Color.Black)
    End Sub

    Private Sub PrintDateEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub MonthCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ToMonthCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub FromMonthCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>The month chosen is the range's first and last.</summary>
    Private Sub MonthCombo_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        FromMonthCombo.SelectedIndex = MonthCombo.SelectedIndex : ToMonthCombo.SelectedIndex = MonthCombo.SelectedIndex
    End Sub

    Private Sub MonthCombo_Click(ByVal sender As Object, ByVal e As EventArgs)
        MonthTypeOptionSet.CheckedIndex = 0
    End Sub

    ''' <summary>A last month before the first moves the first back to it.</summary>
    Private Sub ToMonthCombo_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        If ToMonthCombo.SelectedIndex < FromMonthCombo.SelectedIndex Then FromMonthCombo.SelectedIndex = ToMonthCombo.SelectedIndex
    End Sub

    Private Sub ToMonthCombo_Click(ByVal sender As Object, ByVal e As EventArgs)
        MonthTypeOptionSet.CheckedIndex = 1
    End Sub

    ''' <summary>One month, or a range of months.</summary>
    Private Sub MonthTypeOptionSet_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim one = MonthTypeOptionSet.CheckedIndex = 0
        FromMonthCombo.Enabled = Not one : ToMonthCombo.Enabled = Not one
    End Sub
End Class

''' <summary>
''' What the revenue analysis forms (MonthlyReportForm..3, CategoryReportForm, DetailedExportForm, MonthRangeExportForm,
''' MonthEndReportForm, PrintTemplateForm, ExcelExportForm, ExcelExportForm2, VoucherReportForm, VoucherSummaryForm,
''' VoucherExportForm) share: the sales lines that the invoices saved in Ct (s, crediting the revenue account, 511 unless
''' others are given; customer k, item v), their sums by what each form asks, shown as a report or written to Excel.
''' </summary>
Friend Module RevenueReports
    Friend Const RevAccounts As String = "SELECT Tk, Ten_tk FROM dmtk ORDER BY Tk"
    Friend Const RevCustomers As String = "SELECT Ma_kh, ten_kh FROM dmkh ORDER BY Ma_kh"
    Friend Const RevCustomerGroups As String = "SELECT DISTINCT Nhom_Kh_char01 FROM dmkh WHERE Nhom_Kh_char01 <> '' ORDER BY Nhom_Kh_char01"
    Friend Const RevItems As String = "SELECT Ma_vt, Ten_vt FROM dmvt ORDER BY Ma_vt"
    Friend ReadOnly RevLineColumns As String() = {"ngay_ct|Ngày|70", "so_ct|Số CT|85", "so_hoadon|Số HĐ|60", "ma_kh|Khách hàng|70", "ma_vt|Mặt hàng|70", "so_luong|SL|50", "so_tien|Doanh thu|90", "chiet_khau|Chiết khấu|75", "tien_thue|Thuế GTGT|75", "tong|Tổng cộng|90"}

    ''' <summary>The sums' columns, the first captioned as given.</summary>
    Friend Function RevColumns(ByVal key As String) As String()
        Return {"Ma|" & key & "|70", "Ten|Tên|170", "So_luong|Số lượng|60", "Doanh_thu|Doanh thu|95", "Chiet_khau|Chiết khấu|80", "Thue|Thuế GTGT|80", "Tong|Tổng cộng|95"}
    End Function

    ''' <summary>FROM and WHERE of the revenue lines from d1 to d2 on the accounts given (comma separated, with their sub-accounts).</summary>
    Friend Function RevFrom(ByVal d1 As Date, ByVal d2 As Date, ByVal accounts As String, ByVal args As List(Of Object)) As String
        Return " FROM Ct s LEFT JOIN dmkh k ON k.Ma_kh = s.ma_kh LEFT JOIN dmvt v ON v.Ma_vt = s.ma_vt WHERE s.ngay_ct >= " & AccArg(args, d1.Date) & " AND s.ngay_ct < " & AccArg(args, d2.Date.AddDays(1)) &
            AccCondition("s.tk_co", "", If(accounts.Trim() = "", "511", accounts), True, True, args)
    End Function

    ''' <summary>Conditions column = value for each pair given (column, value, ...) whose value is not empty.</summary>
    Friend Function RevFilter(ByVal args As List(Of Object), ParamArray pairs() As String) As String
        Dim w = ""
        For i = 0 To pairs.Length - 1 Step 2
            If pairs(i + 1).Trim() <> "" Then w &= " AND " & pairs(i) & " = " & AccArg(args, pairs(i + 1).Trim())
        Next
        Return w
    End Function

    ''' <summary>The revenue lines (in foreign currency when nt) under where, in date order; a total row last.</summary>
    Friend Function RevLines(ByVal d1 As Date, ByVal d2 As Date, ByVal accounts As String, ByVal where As String, ByVal args As List(Of Object), Optional ByVal nt As Boolean = False) As DataTable
        Dim amount = If(nt, "s.tien_nt", "s.so_tien")
        Return RevTotal(AccQuery("SELECT s.ngay_ct, s.so_ct, s.ma_ct, s.so_hoadon, s.serial_hd, s.dien_giai, s.ma_kh, k.ten_kh, s.ma_vt, v.Ten_vt, s.tk_no, s.tk_co, s.so_luong, " & amount & " AS so_tien, s.chiet_khau, s.tien_thue, " &
                        amount & " - s.chiet_khau + s.tien_thue AS tong" & RevFrom(d1, d2, accounts, args) & where & " ORDER BY s.ngay_ct, s.so_ct, s.Id", args), "dien_giai")
    End Function

    ''' <summary>The revenue's sums by key (its name beside it) under where, in the key's order; a total row last.</summary>
    Friend Function RevGroup(ByVal d1 As Date, ByVal d2 As Date, ByVal accounts As String, ByVal key As String, ByVal name As String, ByVal where As String, ByVal args As List(Of Object), Optional ByVal nt As Boolean = False) As DataTable
        Dim amount = If(nt, "s.tien_nt", "s.so_tien")
        Dim q = AccQuery("SELECT " & key & " AS Ma, MAX(" & name & ") AS Ten, SUM(s.so_luong), SUM(" & amount & "), SUM(s.chiet_khau), SUM(s.tien_thue), SUM(" & amount & " - s.chiet_khau + s.tien_thue)" &
                         RevFrom(d1, d2, accounts, args) & where & " GROUP BY " & key & " ORDER BY " & key, args)
        Dim t As New DataTable
        For Each c In "Ma Ten So_luong Doanh_thu Chiet_khau Thue Tong".Split(" "c)
            t.Columns.Add(c, If(c.StartsWith("Ma") OrElse c.StartsWith("Ten"), GetType(String), GetType(Decimal)))
        Next
        For Each r As DataRow In q.Rows
            t.Rows.Add(r.ItemArray.Select(Function(v, i) If(i < 2, CObj(If(IsDBNull(v), "", v.ToString())), CObj(If(IsDBNull(v), 0D, Convert.ToDecimal(v))))).ToArray())
        Next
        Return RevTotal(t, "Ten")
    End Function

    ''' <summary>Adds a row "Cộng" (in the column given) with the sums of the number columns.</summary>
    Friend Function RevTotal(ByVal t As DataTable, ByVal caption As String) As DataTable
        For Each c As DataColumn In t.Columns : c.ReadOnly = False : c.AllowDBNull = True : Next
        Dim tot = t.NewRow() : tot(caption) = "Cộng"
        For Each c As DataColumn In t.Columns
            If {GetType(Decimal), GetType(Double), GetType(Integer), GetType(Long)}.Contains(c.DataType) Then tot(c) = t.Rows.Cast(Of DataRow)().Sum(Function(r) If(IsDBNull(r(c)), 0D, Convert.ToDecimal(r(c))))
        Next
        t.Rows.Add(tot)
        Return t
    End Function

    ''' <summary>The rows into a new workbook (UiExcel) named as given, the title above them; gives the workbook's path.</summary>
    Friend Function RevExcel(ByRef xl As Microsoft.Office.Interop.Excel.Application, ByVal t As DataTable, ByVal name As String, ByVal title As String) As String
        t.TableName = name
        Sd_xls_with_format_through_datatable(xl, t, t.Rows.Count + 1, t.Columns.Count, 3)
        Sd_Add_title_to_excel(xl, "A", 1, "Tahoma", title, 1, 12, True, False, "1")
        Return IO.Path.Combine(ExcelFolder, name & ".xls")
    End Function

    ''' <summary>The first and last day of month m (1..12) of the working year into two date editors.</summary>
    Friend Sub RevSetMonth(ByVal m As Integer, ByVal fromEditor As DateTimePicker, ByVal toEditor As DateTimePicker)
        If m < 1 OrElse m > 12 Then Return
        fromEditor.Value = New Date(G.Von_bang_ngay.Year, m, 1) : toEditor.Value = fromEditor.Value.AddMonths(1).AddDays(-1)
    End Sub
End Module
