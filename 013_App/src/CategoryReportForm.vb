#Region "Imports"
Imports System.Data.SqlClient
#End Region

Public NotInheritable Class CategoryReportForm

#Region "Khai bao bien"
    Dim Conn As SqlConnection
    ''' <summary>
    ''' Both stay Nothing until assigned, and no command is created with the form.
    ''' </summary>
    Dim Cnar As SqlCommand
#End Region

#Region "Mo form"
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        AddHandler Me.FormClosed, AddressOf CategoryReportForm_FormClosed
        AddHandler Me.KeyDown, AddressOf CategoryReportForm_KeyDown
        AddHandler Me.Load, AddressOf CategoryReportForm_Load
        ' This must follow InitializeComponent, which creates MonthEditor, ProgressBar and both
        ' buttons.
        AddHandler MonthEditor.SelectionChanged, AddressOf MonthEditor_SelectionChanged
        AddHandler ProgressBar.Click, AddressOf ProgressBar_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub
#End Region

End Class
