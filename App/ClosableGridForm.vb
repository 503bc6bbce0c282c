' Shows a grid whose contents the caller supplies and closes on F12 from the grid or its view.
' Load sets the title from _caption and passes cnn to taoketnoi. FormClosed releases whatever
' connection cnn then holds.
Imports System.Data
Imports System.Data.SqlClient

Public NotInheritable Class ClosableGridForm
    Inherits Form

    Dim cnn As SqlConnection, da As SqlDataAdapter, dt As DataTable
    Public _caption As String

    Public Sub New()
        InitializeComponent()
        AddHandler FormClosed, AddressOf HandleFormClosed
        AddHandler Load, AddressOf ClosableGridForm_Load
    End Sub

    Private Sub HandleGridKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MainGrid.KeyDown
        If e.KeyCode = Keys.F12 Then Me.Close()
    End Sub
    Private Sub HandleViewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MainGridView.KeyDown
        If e.KeyCode = Keys.F12 Then
            Me.Close()
        End If
    End Sub


    ''' <summary>The caption that the caller gives (_caption) titles the screen; the grid shows what it hands in.</summary>
    Private Sub ClosableGridForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        If Not String.IsNullOrEmpty(_caption) Then Text = _caption
        taoketnoi(cnn)
    End Sub

    Private Sub HandleFormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        ' The Nothing check covers a load that left cnn empty. Clearing the field afterwards makes
        ' a repeated close do nothing.
        If cnn IsNot Nothing Then cnn.Dispose()
        cnn = Nothing
    End Sub
End Class
