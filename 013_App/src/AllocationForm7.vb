Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Public NotInheritable Class AllocationForm7
    Dim dataAdapter As SqlDataAdapter
    Dim dataTable As DataTable
    Dim isProcessing As Boolean
    Dim commandText As String
    Dim databaseName As String
    Dim monthValue As String
    Dim debitAccount As String
    Dim creditAccount As String
    Dim resultTable As DataTable
    Dim connection As SqlConnection
    Dim command As SqlCommand

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' These must follow InitializeComponent, which creates the controls; adding a Handles
        ' clause to any of these methods would subscribe it twice, so each event would run it
        ' twice.
        AddHandler Load, AddressOf AllocationForm7_Load
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler MonthComboBox.KeyDown, AddressOf MonthComboBox_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ProcessButton.Click, AddressOf ProcessButton_Click
        AddHandler DebitAccountEdit.KeyDown, AddressOf DebitAccountEdit_KeyDown
        AddHandler CreditAccountEdit.KeyDown, AddressOf CreditAccountEdit_KeyDown
    End Sub
End Class
