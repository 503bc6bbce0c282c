#Region "Imports"
Imports System.Data.SqlClient
#End Region

Partial Public NotInheritable Class AccountPrintForm4
#Region "Khai báo"
    Private cnsql_ref As SqlConnection
    Private cmSQL As SqlCommand
    Private sConString As String
    Private sSQL As String
    Private sParam1 As String
    Private sParam2 As String
    Private sParam3 As String
    Private sParam4 As String
    Private sParam5 As String
    Private sParam6 As String
    Private dFromDate As Date
    Private dToDate As Date
    Private dPrintDate As Date
    Private xlApp As Microsoft.Office.Interop.Excel.Application
    Private sText1 As String
    Private sText2 As String
    Private sText3 As String
    Private sText4 As String
    Private sText5 As String
    Private sText6 As String
    Private sText7 As String
    Private sText8 As String
    Private sText9 As String
    Private sText10 As String
    Private sText11 As String
    Private sText12 As String
    Private sText13 As String
    Private sText14 As String
    Private iValue1 As Integer
    Private iValue2 As Integer
    Private Types_Breaking_Chains As Boolean
#End Region

    ''' <summary>
    ''' The debugger treats this constructor as non-user code and steps over it when Just My Code is
    ''' on.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached here instead of through Handles clauses, so each must be added
        ' exactly once; a second AddHandler would run it twice per event. Load is wired before the
        ' form is shown, so Form_Load still runs.
        AddHandler Me.FormClosed, AddressOf Form_FormClosed
        AddHandler Me.KeyDown, AddressOf Form_KeyDown
        AddHandler Me.Load, AddressOf Form_Load
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler ChooseAccountButton.Click, AddressOf ChooseAccountButton_Click
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler PrintByListCheck.CheckedChanged, AddressOf PrintByListCheck_CheckedChanged
        AddHandler OptMau_In.SelectedIndexChanged, AddressOf OptMau_In_SelectedIndexChanged
        AddHandler txt_Madtpn.KeyDown, AddressOf txt_Madtpn_KeyDown
        AddHandler ContractLookup.KeyDown, AddressOf ContractLookup_KeyDown
    End Sub

End Class
