Imports System.Data.SqlClient
Public NotInheritable Class DateRangeForm
    Dim da As SqlDataAdapter
    Dim dt As DataTable
    Dim cnTemp As SqlConnection

    Public Sub New()
        InitializeComponent()
        ' Must follow InitializeComponent, which creates ProgressBar and the buttons; attached
        ' earlier they are Nothing and AddHandler throws.
        AddHandler Me.KeyDown, AddressOf DateRangeForm_KeyDown
        AddHandler Me.Load, AddressOf DateRangeForm_Load
        AddHandler ProgressBar.Click, AddressOf ProgressBar_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler SttCombo.SelectionChanged, AddressOf SttCombo_SelectionChanged
        AddHandler ProcessButton.Click, AddressOf ProcessButton_Click
    End Sub
End Class
