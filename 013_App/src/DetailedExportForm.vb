#Region "Imports"
Imports System.Data.SqlClient
#End Region

Public NotInheritable Class DetailedExportForm

#Region "Khai bao bien"
    Dim SQL As String
    Dim sDate As String
    Dim Edate As String
    Dim StartDate As Date
    Dim EndDate As Date
    Dim ArisingTotal As Integer
    Dim ArisingPartial As Integer
    Dim LstGhiCo As Integer
    Dim LstGhiNo As Integer
    Dim IntMaxCB As Integer
    Dim Conn As SqlConnection
    ''' <summary>
    ''' Created with the form, unlike Conn and Adapter, which stay Nothing until they are assigned.
    ''' </summary>
    Dim Cnar As SqlCommand = New SqlCommand
    Dim Adapter As SqlDataAdapter
    Dim ResultTable As DataTable
#End Region

#Region "Mo form"
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        AddHandler Me.FormClosed, AddressOf DetailedExportForm_FormClosed
        AddHandler Me.KeyDown, AddressOf DetailedExportForm_KeyDown
        AddHandler Me.Load, AddressOf DetailedExportForm_Load
        ' This must follow InitializeComponent, because the controls are Nothing until it creates
        ' them.
        AddHandler MonthEditor.SelectionChanged, AddressOf MonthEditor_SelectionChanged
        AddHandler ProgressBar.Click, AddressOf ProgressBar_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub
#End Region

End Class
