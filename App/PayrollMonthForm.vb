Imports System.Data.SqlClient

Public Class PayrollMonthForm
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
        AddHandler Me.Load, AddressOf PayrollMonthForm_Load
    End Sub


    Private Sub PayrollMonthForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        PayrollInit(MonthCombo, YearCombo, PayrollTypeCombo, "VP")
    End Sub

    ''' <summary>The month's payroll of the type chosen, to Excel.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        PayrollPrint(PayrollTypeCombo, YearCombo, MonthCombo, MonthCombo, Nothing, ProgressBar, PrintDateEditor.Value)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub
End Class
