' Shows the PT receipt lines from Ct in date and number order. The grid is filled on Load through
' FillList, with PT bound to @p0, and Escape closes the list.
Imports System.Data.SqlClient
Public NotInheritable Class ReceiptGridForm

    'variable for form
    Dim ConnectionString As SqlConnection
    Dim DataAdapter1 As SqlDataAdapter
    Dim DataTable1 As DataTable
    Dim SelectCommand1 As SqlCommand
    Dim StrSQL As String

    Public Sub New()
        InitializeComponent()
        AddHandler ReceiptGrid.KeyDown, AddressOf ReceiptGrid_KeyDown
    End Sub


    ''' <summary>The receipts (vouchers PT) entered.</summary>
    Private Sub ReceiptGridForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' There is no grouping, so a receipt with several lines appears once per line.
        StrSQL = "SELECT so_ct, ngay_ct, dien_giai, tk_no, tk_co, ma_dtpn_co, so_tien FROM Ct WHERE ma_ct = @p0 ORDER BY ngay_ct, so_ct"
        FillList(ReceiptGrid, "Ct", StrSQL, "PT")
    End Sub

    Private Sub ReceiptGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then Close()
    End Sub
End Class
