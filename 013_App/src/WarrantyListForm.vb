Imports System.Data
Imports System.Data.SqlClient

Public NotInheritable Class WarrantyListForm
    Inherits DevExpress.XtraEditors.XtraForm

    Dim dtgrid As DataTable, da As SqlDataAdapter, cnn As SqlConnection
    Dim EnglishLang As String, cmd As SqlCommand

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf WarrantyListForm_Load
    End Sub

    Private Sub HandleGridKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MainGrid.KeyDown
        ' F12 is caught only while the grid has keyboard focus; other keys reach the grid
        ' unchanged.
        If e.KeyCode = Keys.F12 Then Me.Close()
    End Sub
End Class
