Public NotInheritable Class PeriodProcessForm2
    Private db As SqlClient.SqlConnection
    Private cmd As SqlClient.SqlCommand
    Private dt As Data.DataTable
    Private dbnamekt As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Load is hooked in the constructor so the handler is attached before the form is first
        ' shown, which is when Load fires.
        AddHandler Me.Load, AddressOf PeriodProcessForm2_Load
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
    End Sub
End Class
