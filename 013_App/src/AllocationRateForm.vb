Imports System.Data.DataSet
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Public Class AllocationRateForm
    Dim cnmaster As New SqlConnection
    Dim frm_dt_ct As DataTable
    Dim dt_c As DataTable

    Dim cmd_ins_ct_sp As SqlDataAdapter
    Dim m_Macongtrinh As String
    Dim m_mact As String
    Dim m_Tile As Double
    ''' <summary>
    ''' InitializeComponent must run first: until it does, every WithEvents control is Nothing and
    ''' touching one throws.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
End Class
