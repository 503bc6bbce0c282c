Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class PeriodReportForm
#Region "Khai bao bien"
    Private Connection As SqlConnection
    ''' <summary>
    ''' Created with the form but without a connection, so one must be assigned to it before any
    ''' command runs.
    ''' </summary>
    Private Command As New SqlCommand
    Private Parameter1 As String
    Private Parameter2 As String
    Private Parameter3 As String
    Private Parameter4 As String
    Private Parameter5 As String
    Private Parameter6 As String
    Private Parameter7 As String
    Private Parameter8 As String
    Private ToDate As Date
    Private FromDate As Date
    Private ExcelApp As Microsoft.Office.Interop.Excel.Application
    Private FirstTotal As Double
    Private SecondTotal As Double
#End Region
End Class
