Imports System.Data.SqlClient
Partial Public NotInheritable Class MonthSelectionForm2
    Dim connection As SqlConnection
    Dim command As SqlCommand

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Wired after InitializeComponent creates InButton and ExitButton; before that these
        ' fields are Nothing.
        AddHandler MyBase.Load, AddressOf MonthSelectionForm2_Load
        AddHandler InButton.Click, AddressOf InButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub
End Class
