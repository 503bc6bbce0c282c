Imports System.Data.SqlClient
''' <summary>
''' Lists the contracts in Vc_hop_dong, showing number, date, customer code and value sorted by
''' contract number. FillList loads them into the grid when the form loads, and Escape in the grid
''' closes the form.
''' </summary>
Public NotInheritable Class ContractGridForm

    Dim ConnectionString As SqlConnection
    Dim DataAdapter1 As SqlDataAdapter
    Dim DataTable1 As DataTable
    Dim SelectCommand1 As SqlCommand
    Dim StrSQL As String

    Public Sub New()
        InitializeComponent()
        ' This is attached after InitializeComponent creates ContractGrid; run earlier, AddHandler
        ' would throw NullReferenceException.
        AddHandler ContractGrid.KeyDown, AddressOf ContractGrid_KeyDown
    End Sub


    Private Sub ContractGridForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        StrSQL = "SELECT So_hop_dong, Ngay_hop_dong, Ma_kh, Gia_tri FROM Vc_hop_dong ORDER BY So_hop_dong"
        FillList(ContractGrid, "Vc_hop_dong", StrSQL)
    End Sub

    Private Sub ContractGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then Close()
    End Sub
End Class
