Imports System.Data.SqlClient

Public Class PayrollRangeForm
#Region "Khai bao bien su dung trong form"

    Private cnAccess As SqlConnection
    Private strTuThang As String
    Private strDenThang As String
    Private strDanhSachMaNS As String
    Private strMaPB As String
    Private strMaDV As String
    Private strNgayIn As String
    Dim oBook As Microsoft.Office.Interop.Excel.Workbook
    Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
    Dim oApp As Microsoft.Office.Interop.Excel.Application
    Dim lsql As SqlCommand


#End Region

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf PayrollRangeForm_Load
    End Sub


    Private Sub PayrollRangeForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        PayrollInit(StartMonthCombo, Cbo_Nam, PayrollTypeCombo, "TV")
        EndMonthCombo.Items.AddRange(StartMonthCombo.Items.Cast(Of Object)().ToArray())
        cboThang.Items.AddRange(StartMonthCombo.Items.Cast(Of Object)().ToArray())
        EndMonthCombo.SelectedIndex = StartMonthCombo.SelectedIndex : cboThang.SelectedIndex = StartMonthCombo.SelectedIndex
        StartMonthCombo.SelectedIndex = 0
        FileTypeGroup.SelectedIndex = 0 : PrintOptionGroup.SelectedIndex = 0
    End Sub

    ''' <summary>The payroll of the months from..to: line by line and month, or one line per employee with the months' salaries added.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        If PrintOptionGroup.SelectedIndex = 0 OrElse CInt(StartMonthCombo.Value) > CInt(EndMonthCombo.Value) Then
            PayrollPrint(PayrollTypeCombo, Cbo_Nam, StartMonthCombo, EndMonthCombo, Nothing, Prg, PrintDateEditor.Value)
            Return
        End If
        Dim t = PayrollRows(PayrollTypeCombo.Value, CInt(Cbo_Nam.Value), CInt(StartMonthCombo.Value), CInt(EndMonthCombo.Value))
        Dim sum = t.Clone()
        sum.TableName &= "_TH"
        sum.Columns.Remove("Thang") : sum.Columns.Remove("Luong_ctu") : sum.Columns.Remove("He_so")
        For Each g In t.Rows.Cast(Of DataRow)().GroupBy(Function(r) CStr(r("Ma_nv")))
            sum.Rows.Add(g.Key, g.First()("Ho_va_Ten"), g.First()("Ma_bp"), g.Sum(Function(r) If(IsDBNull(r("Luong")), 0D, CDec(r("Luong")))))
        Next
        PayrollExport(sum, Prg, PrintDateEditor.Value)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub
End Class
