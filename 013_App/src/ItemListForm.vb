Imports System.Data
Imports System.Data.SqlClient
Public NotInheritable Class ItemListForm
    Inherits DevExpress.XtraEditors.XtraForm

    Dim dtgrid As DataTable, da As SqlDataAdapter, cnn As SqlConnection
    Dim EnglishLang As String

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf ItemListForm_Load
    End Sub

    Private Sub HandleGridKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MainGrid.KeyDown
        ' F12 is caught only while the grid has keyboard focus; other keys pass through unchanged.
        If e.KeyCode = Keys.F12 Then Me.Close()
    End Sub
End Class
