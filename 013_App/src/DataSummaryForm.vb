Imports System.Data.SqlClient
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ADODB

Public NotInheritable Class DataSummaryForm
    Dim Cnn As SqlConnection
    Dim Cmm As SqlCommand
    Dim Adp As SqlDataAdapter
    Dim Tb As DataTable
    Dim Str_tkn155, Str_tkc155 As String
    Dim g_TK, g_Thang, g_Nam As String
    Dim G_GD As Integer
    Dim Tb_CSLL As DataTable

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent, because that call creates the
        ' controls; attaching them earlier would throw on a control that is still Nothing.
        AddHandler GridNhapDd.KeyDown, AddressOf GridNhapDd_KeyDown
        AddHandler CmdTongHopSoLieu.Click, AddressOf CmdTongHopSoLieu_Click
        AddHandler CmdXlDdTudong.Click, AddressOf CmdXlDdTudong_Click
        AddHandler CmdTinhDdck.Click, AddressOf CmdTinhDdck_Click
    End Sub

End Class
