Imports System.Data.SqlClient
Public NotInheritable Class DatabaseSetupForm


    Private mConnect As SqlConnection
    Private mcommand As SqlCommand

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub DocumentToServer_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Call Resetdulieu()
    End Sub

    ''' <summary>
    ''' Clears the name and timing label and moves the cursor to the name field. Load calls it so
    ''' the form opens blank.
    ''' </summary>
    Private Sub ResetDulieu()


        DatabaseNameEditor.Text = ""
        CollationTimeLabel.Text = ""
        DatabaseNameEditor.Focus()

    End Sub

    Private Sub CmdThoat_Click(sender As System.Object, e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

    Private Sub CmdOK_Click(sender As System.Object, e As System.EventArgs) Handles OkButton.Click


    End Sub

End Class
