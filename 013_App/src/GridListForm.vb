Imports System.Data
Imports System.Data.SqlClient
Public NotInheritable Class GridListForm
    Inherits Form

    Dim dtgrid As DataTable, da As SqlDataAdapter, cnn As SqlConnection, FormSQLText As String

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf GridListForm_Load
    End Sub

    Private Sub HandleGridKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MainGrid.KeyDown
        If e.KeyCode = Keys.F12 Then
            ' Close returns to this handler, so the call below still runs once closing has been
            ' requested.
            Me.Close()
            ClosableGridForm.on_fn()
        End If
    End Sub
     
End Class
