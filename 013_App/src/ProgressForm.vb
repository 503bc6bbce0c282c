Public NotInheritable Class ProgressForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Attached here, so these handlers must not also declare Handles.
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ProgressBar.ValueChanged, AddressOf ProgressBar_ValueChanged
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub
End Class
