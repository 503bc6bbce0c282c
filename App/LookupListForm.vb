' Shows the dmdtpn records (code, name and group code) in the grid, sorted by code and filled by
' FillList at load. F12 closes the window whether the grid control or its view receives the key.
Imports System.Data
Imports System.Data.SqlClient
Public NotInheritable Class LookupListForm
    Inherits DevExpress.XtraEditors.XtraForm

    Dim dtgrid As DataTable, da As SqlDataAdapter, cnn As SqlConnection

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf LookupListForm_Load
    End Sub

    Private Sub HandleGridKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MainGrid.KeyDown
        If e.KeyCode = Keys.F12 Then Me.Close()
    End Sub
    Private Sub HandleViewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MainGridView.KeyDown
        If e.KeyCode = Keys.F12 Then Me.Close()
    End Sub

    Private Sub LookupListForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        FillList(MainGrid, "dmdtpn", "SELECT Ma_dtpn, Ten_dtpn, Ma_nhom FROM dmdtpn ORDER BY Ma_dtpn")
    End Sub
End Class
