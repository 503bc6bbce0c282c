Public NotInheritable Class DatabaseUpdateForm2
    Private mtencot As String

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub DatabaseUpdateForm2_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Esc closes the form only while the source database list has focus.
    ''' </summary>
    Private Sub List_db_Nguon_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles List_db_Nguon.KeyDown
        If e.KeyCode = Keys.Escape Then

            Me.Close()

        End If
    End Sub


    Private Sub CmdThoat_Click(sender As System.Object, e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub


End Class
