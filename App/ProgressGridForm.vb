' Provides a progress window for work driven by its caller. Load passes cnn to taoketnoi, copies
' the language setting gNgonNgu and puts the bar at its start. F12 in the grid closes the window.
Imports System.Data
Imports System.Data.SqlClient

Public NotInheritable Class ProgressGridForm
    Inherits DevExpress.XtraEditors.XtraForm

    Dim dtgrid As DataTable, da As SqlDataAdapter, cnn As SqlConnection
    Dim EnglishLang As String, cmd As SqlCommand

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf ProgressGridForm_Load
    End Sub

    Private Sub HandleFormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub
    Private Sub HandleGridKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MainGrid.KeyDown
        If e.KeyCode = Keys.F12 Then Me.Close()
    End Sub
  

    ''' <summary>The session's connection and language for the caller's work; the bar starts empty.</summary>
    Private Sub ProgressGridForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        taoketnoi(cnn)
        EnglishLang = gNgonNgu
        ProgressBar.Position = 0
    End Sub
End Class
