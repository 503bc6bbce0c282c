' Lists the invoices found on the HD voucher lines, one row per invoice number and series, and
' opens a chosen invoice's lines in ItemDetailForm. The grid is filled once on Load, and Enter on
' a focused row passes that row's invoice number through Tag to the modal detail form.
Imports System.Data.SqlClient
Public NotInheritable Class InvoiceGridForm

    Private ConnectionString As SqlConnection
    Private DataAdapter1 As SqlDataAdapter
    Private DataTable1 As DataTable
    Private StrSQL As String
    Private StrSQL1 As String

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf InvoiceGridForm_Load
        AddHandler InvoiceGrid.KeyDown, AddressOf InvoiceGrid_KeyDown
    End Sub

    ''' <summary>The invoices that the voucher lines (Ct) name: number, series, date, partner, amount and tax of their goods lines (HD, VAT lines left out).</summary>
    Private Sub InvoiceGridForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        taoketnoi(ConnectionString)
        ' Lines whose kind equals VcTaxKind are left out, and ISNULL keeps lines with no kind at
        ' all. Each group takes its earliest line date, and its partner is the debit partner or,
        ' failing that, the credit one.
        StrSQL = "SELECT so_hoadon, serial_hd, MIN(ngay_ct) AS ngay_ct, MAX(COALESCE(ma_dtpn_no, ma_dtpn_co)) AS Ma_dtpn, SUM(so_tien) AS so_tien, SUM(tien_thue) AS tien_thue " &
            "FROM Ct WHERE so_hoadon <> '' AND ma_ct = 'HD' AND ISNULL(kieu_ct, '') <> @p0 GROUP BY so_hoadon, serial_hd ORDER BY MIN(ngay_ct), so_hoadon"
        DataAdapter1 = New SqlDataAdapter(StrSQL, ConnectionString)
        DataAdapter1.SelectCommand.Parameters.AddWithValue("@p0", VcTaxKind)
        DataTable1 = New DataTable
        DataAdapter1.Fill(DataTable1)
        CatGrid(InvoiceGrid, DataTable1, "so_hoadon|Số hóa đơn", "serial_hd|Ký hiệu", "ngay_ct|Ngày", "Ma_dtpn|Đối tượng", "so_tien|Tiền hàng", "tien_thue|Tiền thuế")
    End Sub

    ''' <summary>Enter opens the lines of the invoice in focus (ItemDetailForm); Escape closes.</summary>
    Private Sub InvoiceGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then Close()
        ' A negative row handle means no data row is focused, so Enter then does nothing.
        If e.KeyCode <> Keys.Enter OrElse InvoiceGridView.FocusedRowHandle < 0 Then Return
        e.Handled = True
        Using f As New ItemDetailForm() With {.Tag = InvoiceGridView.GetFocusedRowCellValue("so_hoadon")}
            f.ShowDialog(Me)
        End Using
    End Sub
End Class
