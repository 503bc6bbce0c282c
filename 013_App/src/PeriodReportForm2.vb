Public NotInheritable Class PeriodReportForm2
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Handlers are attached after InitializeComponent because it creates these controls;
        ' attached earlier, ProcessButton and the other editors would still be Nothing.
        AddHandler Me.KeyDown, AddressOf PeriodReportForm2_KeyDown
        AddHandler Me.Load, AddressOf PeriodReportForm2_Load
        AddHandler ProcessButton.Click, AddressOf ProcessButton_Click
        AddHandler MonthEditor.SelectionChanged, AddressOf MonthEditor_SelectionChanged
        AddHandler ProgressBar.ValueChanged, AddressOf ProgressBar_ValueChanged
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler DefaultDebitCreditCheckBox.CheckedChanged, AddressOf DefaultDebitCreditCheckBox_CheckedChanged
    End Sub

End Class
