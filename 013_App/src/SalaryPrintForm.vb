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
End Class
