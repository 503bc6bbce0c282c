''' <summary>
''' Completes the designer partial class.
''' </summary>
Public NotInheritable Class PeriodRangeForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Wired after InitializeComponent, since before it the controls below are still Nothing.
        AddHandler KeyDown, AddressOf PeriodRangeForm_KeyDown
        AddHandler Load, AddressOf PeriodRangeForm_Load
        AddHandler TitleLabel.Click, AddressOf TitleLabel_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler MonthCombo.SelectionChanged, AddressOf MonthCombo_SelectionChanged
    End Sub

End Class
