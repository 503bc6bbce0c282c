Imports ADODB
Public NotInheritable Class MonthlyReportForm2
    Private cnnn As ADODB.Connection
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.FormClosed, AddressOf MonthlyReportForm2_FormClosed
        ' Attached after InitializeComponent because the controls are null before it; adding a
        ' Handles clause too would run each handler twice.
        AddHandler Me.KeyDown, AddressOf MonthlyReportForm2_KeyDown
        AddHandler Me.Load, AddressOf MonthlyReportForm2_Load
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
    End Sub

End Class
