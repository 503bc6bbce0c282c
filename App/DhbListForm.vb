Imports System.Data.SqlClient
Public Class DhbListForm
    Dim Sqlconnect As SqlConnection
    Dim Sqlcommand As SqlCommand
    Dim Dataadapter As SqlDataAdapter
    Dim Datatable As DataTable

    ''' <summary>
    ''' InitializeComponent creates the grid and its view, so it must run before loading rows.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>The sales orders that the invoices' goods lines (HD, VAT lines left out) name by their order number: date, partner, quantity and amount.</summary>
    Private Sub DhbListForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        taoketnoi(Sqlconnect)
        Sqlcommand = New System.Data.SqlClient.SqlCommand("SELECT lenhsx, MIN(ngay_ct) AS ngay_ct, MAX(COALESCE(ma_dtpn_no, ma_dtpn_co)) AS Ma_dtpn, SUM(so_luong) AS so_luong, SUM(so_tien) AS so_tien " &
            "FROM Ct WHERE lenhsx <> '' AND ma_ct = 'HD' AND ISNULL(kieu_ct, '') <> @p0 GROUP BY lenhsx ORDER BY lenhsx", Sqlconnect)
        Sqlcommand.Parameters.AddWithValue("@p0", VcTaxKind)
        Dataadapter = New SqlDataAdapter(Sqlcommand)
        Datatable = New System.Data.DataTable
        Dataadapter.Fill(Datatable)
        CatGrid(Grid_DHB, Datatable, "lenhsx|Số đơn hàng", "ngay_ct|Ngày", "Ma_dtpn|Đối tượng", "so_luong|Số lượng", "so_tien|Thành tiền")
    End Sub

    Private Sub Grid_DHB_View_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Grid_DHB_View.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub
End Class
