''' <summary>
''' This form holds no state, and Cancel only closes the form.
''' </summary>
Public NotInheritable Class AddColumnsForm

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub CmdThemCot_Click(sender As System.Object, e As System.EventArgs) Handles AddColumnButton.Click



    End Sub

    Private Sub CmdThoat_Click(sender As System.Object, e As System.EventArgs) Handles CancelButton.Click

        Me.Close()

    End Sub

    Private Sub CmdThembang_Click(sender As System.Object, e As System.EventArgs) Handles AddTableButton.Click

    End Sub

End Class
