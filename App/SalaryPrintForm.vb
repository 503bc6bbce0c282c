Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class SalaryPrintForm
    Private cnn As SqlConnection
    Private strTenFile As String
    Private strTenMauIn As String
    Private strTenBaoCao As String
    Private strTenReport As String
    Private strTenBangDuLieu As String
    Private FULLPATH As String
    Private wb As Excel.Workbook
    Private wsheet As Excel.Worksheet
    Private xlapp As Excel.Application
    Private m_cmd As System.Data.SqlClient.SqlCommand

    Public Sub New()
        InitializeComponent()
        ' Controls exist only after InitializeComponent, so handlers are wired afterwards. Adding
        ' a handler a second time would make it run twice per event.
        AddHandler CloseButton.Click, AddressOf CloseButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler MonthCombo.SelectionChanged, AddressOf MonthCombo_SelectionChanged
    End Sub

    Private Sub SalaryPrintForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        PayrollInit(MonthCombo, YearCombo, PayrollTypeCombo, "TV")
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>The print date follows the month chosen: its last day.</summary>
    Private Sub MonthCombo_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        If MonthCombo.SelectedIndex >= 0 AndAlso YearCombo.SelectedIndex >= 0 Then PrintDateEditor.DateTime = New Date(CInt(YearCombo.Value), CInt(MonthCombo.Value), 1).AddMonths(1).AddDays(-1)
    End Sub

    ''' <summary>The month's payroll of the type chosen, to Excel.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        PayrollPrint(PayrollTypeCombo, YearCombo, MonthCombo, MonthCombo, Nothing, ProgressBar)
    End Sub
End Class

''' <summary>
''' Payroll (Bang_luong): salary lines per payroll type (TV seasonal, VP office), year, month and employee
''' (base or rate Luong_ctu, coefficient or days He_so, salary Luong); the payroll forms' choices and the
''' payroll tables they write to Excel.
''' </summary>
Friend Module Payroll
    ''' <summary>Months 1..12, the working year and the two before it, the payroll types; the working month and the type given chosen.</summary>
    Friend Sub PayrollInit(ByVal month As ComboBox, ByVal year As ComboBox, ByVal type As ComboBox, ByVal defaultType As String)
        month.Items.Clear() : year.Items.Clear() : type.Items.Clear()
        month.Items.AddRange(Enumerable.Range(1, 12).Select(Function(m) New Infragistics.Win.ValueListItem(m, CStr(m))).ToArray())
        year.Items.AddRange(Enumerable.Range(0, 3).Select(Function(i) New Infragistics.Win.ValueListItem(G.Von_bang_ngay.Year - i, CStr(G.Von_bang_ngay.Year - i))).ToArray())
        type.Items.AddRange({New Infragistics.Win.ValueListItem("TV", "Lương thời vụ"), New Infragistics.Win.ValueListItem("VP", "Lương văn phòng")})
        year.SelectedIndex = 0
        month.SelectedIndex = G.Von_bang_ngay.Month - 1
        type.SelectedIndex = If(defaultType = "VP", 1, 0)
    End Sub

    ''' <summary>The lines of a type for months from..to of a year with each employee's name and department (only those given when not Nothing), on the database named or the session's.</summary>
    Friend Function PayrollRows(ByVal type As Object, ByVal year As Integer, ByVal fromMonth As Integer, ByVal toMonth As Integer, Optional ByVal departments As IEnumerable(Of String) = Nothing, Optional ByVal database As String = Nothing) As DataTable
        Dim args As New List(Of Object) From {type, year, fromMonth, toMonth}
        Dim sql = "SELECT l.Thang, l.Ma_nv, n.Ho_va_Ten, n.Ma_bp, l.Luong_ctu, l.He_so, l.Luong FROM Bang_luong l LEFT JOIN dmnv n ON n.Ma_nv = l.Ma_nv WHERE l.Loai_luong = @p0 AND l.Nam = @p1 AND l.Thang BETWEEN @p2 AND @p3"
        If departments IsNot Nothing Then sql &= " AND n.Ma_bp IN (" & String.Join(", ", departments.Select(Function(d) AccArg(args, d))) & ")"
        Dim t As New DataTable("Bang_luong_" & CStr(type) & "_" & year & "_" & fromMonth & If(toMonth <> fromMonth, "_" & toMonth, ""))
        Using cn = NewConnection(database), cmd As New SqlClient.SqlCommand(sql & " ORDER BY l.Thang, n.Ma_bp, l.Ma_nv", cn)
            For i = 0 To args.Count - 1
                cmd.Parameters.AddWithValue("@p" & i, args(i))
            Next
            Call New SqlClient.SqlDataAdapter(cmd).Fill(t)
        End Using
        Return t
    End Function

    ''' <summary>An employee's line of the working month (replacing the one there).</summary>
    Friend Sub PayrollSave(ByVal type As String, ByVal code As String, ByVal base As Object, ByVal coefficient As Object, ByVal salary As Object)
        Dim nam = G.Von_bang_ngay.Year, thang = G.Von_bang_ngay.Month
        AccExec("DELETE FROM Bang_luong WHERE Loai_luong = @p0 AND Nam = @p1 AND Thang = @p2 AND Ma_nv = @p3", type, nam, thang, code)
        AccExec("INSERT INTO Bang_luong (Loai_luong, Nam, Thang, Ma_nv, Luong_ctu, He_so, Luong) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)", type, nam, thang, code, base, coefficient, salary)
    End Sub

    ''' <summary>A payroll table to a new workbook (named after the table), under a line "Ngày in" when a print date is given; refused with a message when it has no line.</summary>
    Friend Function PayrollExport(ByVal t As DataTable, Optional ByVal progress As ProgressBar = Nothing, Optional ByVal printed As Date = Nothing) As Boolean
        If t.Rows.Count = 0 Then
            MsgBox("Không có số liệu lương cho lựa chọn này.", MsgBoxStyle.Exclamation)
            Return False
        End If
        Dim xl As Microsoft.Office.Interop.Excel.Application = Nothing
        Sd_xls_with_format_through_datatable(xl, t, t.Rows.Count + 1, t.Columns.Count, If(printed = Nothing, 1, 3))
        If printed <> Nothing Then Sd_Add_title_to_excel(xl, "A", 1, "Tahoma", "Ngày in " & AccDateText(printed), t.Columns.Count, 20, False, True, "1")
        If progress IsNot Nothing Then progress.Value = progress.Maximum
        Return True
    End Function

    ''' <summary>The payroll of the type and months chosen (departments: only those), to Excel.</summary>
    Friend Function PayrollPrint(ByVal type As Object, ByVal year As Object, ByVal fromMonth As Object, ByVal toMonth As Object, Optional ByVal departments As IEnumerable(Of String) = Nothing, Optional ByVal progress As ProgressBar = Nothing, Optional ByVal printed As Date = Nothing) As Boolean
        If CInt(fromMonth.Value) > CInt(toMonth.Value) Then
            MsgBox("Từ tháng phải trước đến tháng.", MsgBoxStyle.Exclamation)
            Return False
        End If
        Return PayrollExport(PayrollRows(type.Value, CInt(year.Value), CInt(fromMonth.Value), CInt(toMonth.Value), departments), progress, printed)
    End Function
End Module
