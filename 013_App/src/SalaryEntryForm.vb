Public Class SalaryEntryForm
    Dim Madm As String
    Dim Tendm As String
    Dim Soct As String
    Dim DvtNhoNhat As String
    Dim DvtSoNhat As String
    Dim SudungDvt As Integer

    ''' <summary>
    ''' InitializeComponent creates the designer controls, so it must run before any control is
    ''' used.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
