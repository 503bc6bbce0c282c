Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices


Public NotInheritable Class PrintTemplateForm

    Dim cnn As SqlConnection

    Dim cmd As SqlCommand
    ''' <summary>
    ''' Excel objects are COM references kept as fields, so they outlive one call.
    ''' </summary>
    Dim myApp As Microsoft.Office.Interop.Excel.Application
    Dim myWorkbook As Microsoft.Office.Interop.Excel.Workbook
    Dim mySheet As Microsoft.Office.Interop.Excel.Worksheet


    Dim tenct As String
    Dim mann As String
    Dim masp As String
    Dim makhachhang As String
    Dim tenkh As String
    Dim sohd As String
    Dim ngay As String
    Dim chuoiTam As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached here rather than by Handles; adding a Handles clause as well would
        ' run each handler twice.
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler MonthComboBox.Enter, AddressOf MonthComboBox_Enter
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
    End Sub

End Class
