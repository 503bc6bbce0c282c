Public NotInheritable Class MainMenuForm

    Dim chuoiTam As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' HelpButton shadows Form.HelpButton, so this wires the designer button.
        AddHandler HelpButton.Click, AddressOf HelpButton_Click
    End Sub
End Class
