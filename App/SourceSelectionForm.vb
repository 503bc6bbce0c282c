' Lists the server's databases other than master, tempdb, model and msdb, and lets the user pick
' one with Enter or OK. The pick is probed by counting the rows of dmtk on a connection to it;
' only when that raises no SqlException does the name become the session database, after which the
' form closes.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Windows.Forms.MessageBoxButtons
Imports System.Windows.Forms.MessageBoxIcon
Imports System.Data.DataRowState


Public Class SourceSelectionForm

#Region "Khai bao bien"

    Private da As SqlDataAdapter
    Private tb As DataTable
    Private cn As SqlConnection

    Public _value1 As String
    Public _value2 As String
    Public _value3 As String
    Public _value4 As String
    Public _value5 As String


#Region "Connection"


#End Region
#End Region
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        AddHandler Lst_Nguon.KeyDown, AddressOf Lst_Nguon_KeyDown
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler Cmd_OK.Click, AddressOf Cmd_OK_Click
    End Sub


    Private Sub SourceSelectionForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The query takes no parameters, hence the empty array; only the name column is read
        ' later.
        tb = AccQuery("SELECT name FROM sys.databases WHERE name NOT IN ('master', 'tempdb', 'model', 'msdb') ORDER BY name", {})
        Lst_Nguon.DataSource = tb
    End Sub

    Private Sub Lst_Nguon_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then Cmd_OK.PerformClick()
    End Sub

    ''' <summary>The database in focus becomes the session's (_value1); one without the program's accounts (dmtk) is refused.</summary>
    Private Sub Cmd_OK_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' _value1 is set before the probe, so it still holds the name of a refused database after
        ' Return.
        _value1 = CStr(Lst_Nguon_View.GetFocusedRowCellValue("name"))
        Try
            cn = NewConnection(_value1)
            ' The count is discarded: the query only has to raise SqlException when that database
            ' has no dmtk table.
            Call New SqlCommand("SELECT COUNT(*) FROM dmtk", cn).ExecuteScalar()
            cn.Dispose()
        Catch ex As SqlException
            MsgBox("Cơ sở dữ liệu " & _value1 & " không có dữ liệu kế toán.", MsgBoxStyle.Exclamation)
            Return
        End Try
        ' The name is written to both ConnectionStrings.DatabaseName and G.NameDtbHienHanh, and
        ' only after the probe succeeded.
        ConnectionStrings.DatabaseName = _value1
        G.NameDtbHienHanh = _value1
        Close()
    End Sub

    Private Sub Cmd_Thoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
