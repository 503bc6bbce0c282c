Imports System.Data
Imports System.Data.SqlClient
Public NotInheritable Class TableListForm
    Inherits DevExpress.XtraEditors.XtraForm

    Dim dtgrid As DataTable, da As SqlDataAdapter, cnn As SqlConnection

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf TableListForm_Load
    End Sub

    Private Sub HandleGridKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MainGrid.KeyDown
        ' F12 closes the screen only while the grid holds keyboard focus.
        If e.KeyCode = Keys.F12 Then Me.Close()
    End Sub

End Class
