Imports System.Data.SqlClient
Public NotInheritable Class BatchGridForm
#Region "VAR"

    Dim dt_truyxuat As DataTable
    Dim A1 As SqlDataAdapter
    Dim Cnn As SqlConnection

#End Region

    Public Sub New()
        InitializeComponent()
        ' This comes after InitializeComponent, since BatchGrid is Nothing before it runs.
        AddHandler BatchGrid.KeyDown, AddressOf BatchGrid_KeyDown
        ' The lots show as the list opens.
        AddHandler Load, AddressOf BatchGridForm_Load
    End Sub

    ''' <summary>The lots (ktdmlo) with their item, dates and the stock left of each (receipts on a stock account less issues).</summary>
    Private Sub BatchGridForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        dt_truyxuat = AccQuery("SELECT l.Madm AS ma_vt, v.Ten_vt, l.Solo AS so_lo, l.Ngaylo, l.Hansudung, (SELECT ISNULL(SUM(CASE WHEN c.tk_no LIKE '15%' THEN c.so_luong ELSE -c.so_luong END), 0) FROM Ct c " &
            "WHERE c.ma_vt = l.Madm AND c.so_lo = l.Solo AND (c.tk_no LIKE '15%' OR c.tk_co LIKE '15%')) AS Sl_ton FROM ktdmlo l LEFT JOIN dmvt v ON v.Ma_vt = l.Madm ORDER BY l.Madm, l.Ngaylo, l.Solo", {})
        BatchGrid.DataSource = dt_truyxuat
        AccGridColumns(BatchGridView, LotColumns.Take(5).Concat({"Sl_ton|Tồn|60"}).ToArray())
    End Sub

    ''' <summary>Enter chooses the focused lot (its number in Tag, for the form that asked); Escape closes.</summary>
    Private Sub BatchGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter AndAlso BatchGridView.GetFocusedDataRow() IsNot Nothing Then
            Tag = BatchGridView.GetFocusedDataRow()("so_lo") : DialogResult = DialogResult.OK
        ElseIf e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub
End Class
