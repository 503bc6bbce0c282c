Imports ADODB
Partial Public Class SimplePrintForm
    Dim mConnection As Connection

    Public Sub New()
        InitializeComponent()
        ' Wired after InitializeComponent, which creates the controls; before it, these fields are
        ' Nothing.
        AddHandler Me.FormClosed, AddressOf SimplePrintForm_FormClosed
        AddHandler Me.Load, AddressOf SimplePrintForm_FormClosed
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler MonthCombo.SelectedValueChanged, AddressOf MonthCombo_SelectedValueChanged
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub

End Class
