Public NotInheritable Class MonthlyReportForm3

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Wired after InitializeComponent, which creates the controls; attaching earlier would
        ' fail on null ExitButton and similar fields.
        AddHandler Load, AddressOf MonthlyReportForm3_Load
        AddHandler KeyDown, AddressOf MonthlyReportForm3_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ProcessButton.Click, AddressOf ProcessButton_Click
        AddHandler MonthEditor.SelectionChanged, AddressOf MonthEditor_SelectionChanged
        AddHandler ProgressBar.Click, AddressOf ProgressBar_Click
    End Sub

End Class
