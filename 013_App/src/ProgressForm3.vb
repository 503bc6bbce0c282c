Public NotInheritable Class ProgressForm3

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf ProgressForm3_Load
        ' OkButton and ExitButton exist only after InitializeComponent runs, so hooking them must
        ' follow it.
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub

End Class
