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

End Class
