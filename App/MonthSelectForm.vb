''' <summary>
''' A modal month picker. OK refuses to continue until a month is selected, then stores the chosen
''' item as an Integer in Tag and sets DialogResult to OK, which closes the dialog for the caller to
''' read. Exit simply closes the form.
''' </summary>
Public NotInheritable Class MonthSelectForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' A Tab keystroke moves focus straight past the progress bar, so it never keeps focus.
        SendKeys.Send("{TAB}")
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>The chosen month goes back to the caller in Tag, with DialogResult OK; no month is refused.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        If MonthComboBox.SelectedIndex < 0 Then
            MsgBox("Chưa chọn tháng.", MsgBoxStyle.Exclamation, Text)
            MonthComboBox.Focus()
            Return
        End If
        ' Tag holds the selected item converted with CInt, not the zero-based index.
        Tag = CInt(MonthComboBox.SelectedItem)
        DialogResult = DialogResult.OK
    End Sub
End Class
