Imports System.Data.SqlClient
''' <summary>
''' Shows the voucher lines of Ct whose invoice number equals the caller's Tag, in Id order, and
''' fills a header from them. The load handler, attached in the constructor, joins each line to the
''' item catalog for name and unit and binds the grid through CatGrid. It then reads the first line
''' for the partner name and date, and sums so_tien over all lines for the total. Escape closes the
''' form.
''' </summary>
Public NotInheritable Class ItemDetailForm

    Private StrSQL As String
    Dim DataTable1 As DataTable
    Dim DataAdapter1 As SqlDataAdapter
    Dim ConnectionString As SqlConnection

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf ItemDetailForm_Load
        ' This must follow InitializeComponent, because ItemGrid does not exist before that call.
        AddHandler ItemGrid.KeyDown, AddressOf ItemGrid_KeyDown
    End Sub

    ''' <summary>The lines of the invoice that the caller hands in Tag, with its partner, date and total above them.</summary>
    Private Sub ItemDetailForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        taoketnoi(ConnectionString)
        StrSQL = "SELECT c.so_ct, c.ma_vt, v.Ten_vt, v.Dvt, c.so_luong, c.so_tien, c.tien_thue, c.tk_no, c.tk_co, c.ngay_ct, COALESCE(c.ma_dtpn_no, c.ma_dtpn_co) AS Ma_dtpn " &
            "FROM Ct c LEFT JOIN dmvt v ON v.Ma_vt = c.ma_vt WHERE c.so_hoadon = @p0 ORDER BY c.Id"
        DataAdapter1 = New SqlDataAdapter(StrSQL, ConnectionString)
        DataAdapter1.SelectCommand.Parameters.AddWithValue("@p0", Convert.ToString(Tag))
        DataTable1 = New DataTable
        DataAdapter1.Fill(DataTable1)
        CatGrid(ItemGrid, DataTable1, "so_ct|Số CT", "ma_vt|Mã hàng", "Ten_vt|Tên hàng", "Dvt|ĐVT", "so_luong|Số lượng", "so_tien|Tiền hàng", "tien_thue|Tiền thuế", "tk_no|TK nợ", "tk_co|TK có")
        ' Date and partner are selected only to feed the header from the first row, so they are
        ' hidden in the grid.
        For Each c In {"ngay_ct", "Ma_dtpn"}
            ItemGridView.Columns(c).Visible = False
        Next
        ItemCodeValueLabel.Text = Convert.ToString(Tag)
        ' With no matching lines there is no first row to read, so the partner, date and total
        ' labels keep their designer text.
        If DataTable1.Rows.Count = 0 Then Return
        Dim r = DataTable1.Rows(0)
        ItemNameLabel.Text = VcText("SELECT Ten_dtpn FROM dmdtpn WHERE Ma_dtpn = @p0", r("Ma_dtpn"))
        Field7Label.Text = AccDateText(CDate(r("ngay_ct")))
        UnitLabel.Text = Format(DataTable1.Compute("SUM(so_tien)", ""), "#,##0")
    End Sub

    Private Sub ItemGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then Close()
    End Sub
End Class
