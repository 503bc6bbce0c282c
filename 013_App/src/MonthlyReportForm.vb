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
End Class
