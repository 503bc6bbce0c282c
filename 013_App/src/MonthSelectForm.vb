Public NotInheritable Class MonthSelectForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Attach handlers only after InitializeComponent, so the controls exist.
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
    End Sub
End Class
