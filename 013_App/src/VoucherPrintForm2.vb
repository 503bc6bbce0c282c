Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.ControlContainer
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls


Public Class VoucherPrintForm2
    ''' <summary>
    ''' Only the command is created up front; the connection stays Nothing until assigned.
    ''' </summary>
    Dim _sqlConnect As SqlConnection
    Dim _sqlCommand As New SqlCommand
    Dim _Sql As String
    Dim _ReportName As String
    Dim _StoreProcedure As String
    Dim _Header_Name As String
    Dim _TitleForm As String
    Dim _TenTruong_Tu_Ngay As String
    Dim _TenTruong_Den_Ngay As String
    Dim _FileName As String
    ''' <summary>
    ''' These dates hold 1/1/0001 until assigned.
    ''' </summary>
    Dim Tu_Ngay As Date
    Dim Den_Ngay As Date
    Dim _wordApp As Microsoft.Office.Interop.Excel.Application


    Dim iTuso As Double
    Dim iDenSo As Double

    ''' <summary>
    ''' Handlers are attached after InitializeComponent, because the WithEvents controls are Nothing
    ''' until it runs and AddHandler on them would throw.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosed, AddressOf VoucherPrintForm2_FormClosed
        AddHandler Me.Load, AddressOf VoucherPrintForm2_Load
        AddHandler ToDateEdit.KeyDown, AddressOf ToDateEdit_KeyDown
        AddHandler MonthComboBox.EditValueChanged, AddressOf MonthComboBox_EditValueChanged
        AddHandler MonthComboBox.KeyDown, AddressOf MonthComboBox_KeyDown
        AddHandler FromDateEdit.KeyDown, AddressOf FromDateEdit_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler PrintProgress.EditValueChanged, AddressOf PrintProgress_EditValueChanged
        AddHandler ToNumberEdit.KeyDown, AddressOf ToNumberEdit_KeyDown
    End Sub

End Class
