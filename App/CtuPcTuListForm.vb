Imports System.Data.SqlClient
Public Class CtuPcTuListForm
    Dim Sqlconnect As SqlConnection
    Dim Dataadapter As SqlDataAdapter
    Dim Datatable As DataTable
    Dim Sqlcommand As SqlCommand

    ''' <summary>
    ''' InitializeComponent creates the grid and its view, so it must run before loading rows.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>The advance payments: payment vouchers (PC) whose debit is an advances account (141...).</summary>
    Private Sub CtuPcTuListForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        taoketnoi(Sqlconnect)
        Sqlcommand = New SqlCommand("SELECT ngay_ct, so_ct, dien_giai, tk_no, ma_dtpn_no, tk_co, so_tien FROM Ct WHERE ma_ct = @p0 AND tk_no LIKE @p1 ORDER BY ngay_ct, so_ct", Sqlconnect)
        Sqlcommand.Parameters.AddWithValue("@p0", "PC")
        Sqlcommand.Parameters.AddWithValue("@p1", "141%")
        Dataadapter = New SqlDataAdapter(Sqlcommand)
        Datatable = New DataTable
        Dataadapter.Fill(Datatable)
        Grid_Ctu_Pc_Tu.DataSource = Datatable
    End Sub
End Class
