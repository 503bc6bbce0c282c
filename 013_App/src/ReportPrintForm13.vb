Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinListView
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Security.Cryptography
Imports System.Data.OleDb

''' <summary>
''' State shared by the report routines; its controls come from the designer part of this partial
''' class.
''' </summary>
Public Class ReportPrintForm13

#Region "Khai báo biến cục bộ"

    Dim _Cnn As SqlConnection
    Dim _Delegate As SqlCommand

    Dim MyStr As String
    Dim StrSQL As String
    Dim StrSQL1 As String
    Dim StrSQL2 As String
    Dim StrSQL3 As String
    Dim StrSQL4 As String
    Dim StrSQL5 As String
    Dim StrSQL6 As String
    Dim StrSQL7 As String
    Dim StrSQL8 As String
    Dim StrSQL9 As String
    Dim StrSQL10 As String
    Dim Str_Giai As String
    Dim StrTenBaoCao As String

    Dim CurrentRow As Long
    Dim CurrentRow1 As Long
    Dim CurrentRow2 As Long
    Dim CurrentRow3 As Long

    Dim FromDate As DateTime
    Dim ToDate As DateTime
    Dim NgayIn As DateTime
    ''' <summary>
    ''' Excel Interop application object, a COM reference held at form level rather than per call.
    ''' </summary>
    Private oExcel As Excel.Application
    Dim MaxRowCT As Integer

    Dim CurrentCol As Integer
    Dim CurrentRow4 As Integer
    Dim Current_Sheet As Integer

    Dim _CnnDB As SqlCommandBuilder

#End Region

End Class
