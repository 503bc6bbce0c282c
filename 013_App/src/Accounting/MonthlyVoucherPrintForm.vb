Imports App
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel

Namespace Global.Accounting
''' <summary>
''' Event handlers are attached here with AddHandler instead of Handles clauses, so adding a Handles
''' clause to any of these methods would make it run twice per event.
''' </summary>
Public NotInheritable Class MonthlyVoucherPrintForm
    Dim NewConnection As SqlConnection
    Dim cmd As SqlCommand
    Dim Currentday As DateTime
    Dim AppUpdate As String
    Dim AppPath As String
    Dim File1 As String
    Dim File2 As String
    Dim File3 As String
    Dim File4 As String
    Dim File5 As String
    Dim File6 As String
    Dim TempPath As String
    Dim PC_Name_str As String
    Dim Mabp As String
    Dim kiemtra As String
    Dim Ten_bao_cao As String
    Dim Table_name As String
    Dim Table_name_Ct_Nhom As String
    Dim TempString1 As String
    Dim TempString2 As String
    Dim TempString3 As String
    Dim TempString4 As String
    Dim Xls_app As Excel.Application
    Dim ExcelWorkbooks As Excel.Workbook
    Private Yn As String
    Private Mm As String
    Private Dd As String
    Private Gio As String
    Private Phut As String
    Private Giay As String

    ''' <summary>
    ''' These lists are not created at declaration, so each stays Nothing until assigned.
    ''' </summary>
    Private TDgBang_List_So As List(Of String)
    Private TenSheet_List As List(Of String)
    Private TDgBangList_MaSo As List(Of Integer)
    Dim GhiChu As Integer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' This must follow InitializeComponent, which creates the controls; before it the
        ' WithEvents fields are Nothing and attaching handlers to them would throw.
        AddHandler Me.FormClosed, AddressOf MonthlyVoucherPrintForm_FormClosed
        AddHandler Me.KeyDown, AddressOf MonthlyVoucherPrintForm_KeyDown
        AddHandler Me.Load, AddressOf MonthlyVoucherPrintForm_Load
        AddHandler VoucherDateEdit.KeyDown, AddressOf VoucherDateEdit_KeyDown
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler ToMonthEdit.SelectedIndexChanged, AddressOf ToMonthEdit_SelectedIndexChanged
        AddHandler FromMonthEdit.SelectedIndexChanged, AddressOf FromMonthEdit_SelectedIndexChanged
        AddHandler MonthEdit.SelectedIndexChanged, AddressOf MonthEdit_SelectedIndexChanged
        AddHandler PrintMultipleMonthsCheck.CheckedChanged, AddressOf PrintMultipleMonthsCheck_CheckedChanged
        AddHandler PrintAllProjectGroupsCheck.CheckedChanged, AddressOf PrintAllProjectGroupsCheck_CheckedChanged
        AddHandler PrintAllContractsCheck.CheckedChanged, AddressOf PrintAllContractsCheck_CheckedChanged
    End Sub

End Class
End Namespace
