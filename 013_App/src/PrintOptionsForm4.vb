Partial Public NotInheritable Class PrintOptionsForm4

    Dim cnn As ADODB.Connection

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached here, not by Handles clauses; adding Handles to these methods too
        ' would run each one twice.
        AddHandler Me.FormClosed, AddressOf PrintOptionsForm4_FormClosed
        AddHandler Me.KeyDown, AddressOf PrintOptionsForm4_KeyDown
        AddHandler Me.Load, AddressOf PrintOptionsForm4_Load
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub
End Class
