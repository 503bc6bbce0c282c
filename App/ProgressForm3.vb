''' <summary>
''' A modal month picker. Load fills the combo and preselects the working month. OK hands the chosen
''' month number to the caller through Tag.
''' </summary>
Public NotInheritable Class ProgressForm3

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf ProgressForm3_Load
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub


    ''' <summary>Months 1 to 12, the working month chosen.</summary>
    Private Sub ProgressForm3_Load(ByVal sender As Object, ByVal e As EventArgs)
        Load_Cbo_Thang(MonthCombo)
        ' This runs after Load_Cbo_Thang so the items exist. Month minus one matches items ordered
        ' 1 to 12.
        MonthCombo.SelectedIndex = G.Von_bang_ngay.Month - 1
        DetailLabel.Text = "Tháng làm việc: " & Format(G.Von_bang_ngay, "MM/yyyy")
    End Sub

    ''' <summary>The chosen month goes back to the caller in Tag, with DialogResult OK.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The caller should read Tag only after ShowDialog returns OK. Setting DialogResult closes
        ' the modal form.
        Tag = CInt(MonthCombo.SelectedItem)
        DialogResult = DialogResult.OK
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' A TAB keystroke moves focus to the next control in tab order.
        SendKeys.Send("{TAB}")
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Closing a modal form this way leaves DialogResult as Cancel.
        Close()
    End Sub
End Class
