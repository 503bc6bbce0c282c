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
End Class
