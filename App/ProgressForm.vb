''' <summary>
''' Shows a progress bar that the caller drives: each value change rewrites the title as a
''' percentage and repaints, OK returns DialogResult.OK, and exit closes the form.
''' </summary>
Public NotInheritable Class ProgressForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ProgressBar.ValueChanged, AddressOf ProgressBar_ValueChanged
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        DialogResult = DialogResult.OK
    End Sub

    ''' <summary>The caller's progress shows at once, as a bar and as a percentage in the title.</summary>
    Private Sub ProgressBar_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Integer division truncates, so Minimum 0, Maximum 200 and Value 50 give 50*100\200 =
        ' 25%. Math.Max keeps the divisor at 1 when Minimum equals Maximum.
        TitleLabel.Text = "Đang xử lý: " & (ProgressBar.Value - ProgressBar.Minimum) * 100 \ Math.Max(1, ProgressBar.Maximum - ProgressBar.Minimum) & "%"
        Refresh()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
