Partial Public NotInheritable Class AccountLookupForm

    Dim cnn As ADODB.Connection

    Public Sub New()
        InitializeComponent()
        ' The controls exist only after InitializeComponent, so these AddHandler calls must stay
        ' after it.
        AddHandler Me.FormClosed, AddressOf AccountLookupForm_FormClosed
        AddHandler Me.KeyDown, AddressOf AccountLookupForm_KeyDown
        AddHandler Me.Load, AddressOf AccountLookupForm_Load
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
    End Sub
End Class
