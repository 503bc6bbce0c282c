Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Windows.Forms.MessageBoxButtons
Imports System.Windows.Forms.MessageBoxIcon
Imports System.Data.DataRowState


Public Class DataSourceForm

#Region "Khai bao bien"
    ''' <summary>
    ''' Khai bao bien
    ''' </summary>
    ''' <remarks></remarks>
    Private cnKeToan As SqlConnection
    Private sCode As String 'MABAOCAO
    ''' <summary>
    ''' Stays Nothing until assigned, so code that uses it must check for that first.
    ''' </summary>
    Private dt_Tableinfo As DataTable
#End Region

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Handlers are attached after InitializeComponent because the grid, its view and the buttons
    ''' exist only once it has run.
    ''' </summary>
    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandler Lst_Nguon.KeyDown, AddressOf Lst_Nguon_KeyDown
        AddHandler Lst_Nguon_Gridview.KeyDown, AddressOf Lst_Nguon_Gridview_KeyDown
        AddHandler CmdOK.Click, AddressOf CmdOK_Click
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click

    End Sub

#End Region


    ''' <summary>The tables and views of the working database.</summary>
    Private Sub DataSourceForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        cnKeToan = NewConnection()
        dt_Tableinfo = New DataTable()
        Call New SqlDataAdapter("SELECT TABLE_NAME, TABLE_TYPE FROM INFORMATION_SCHEMA.TABLES ORDER BY TABLE_NAME", cnKeToan).Fill(dt_Tableinfo)
        Lst_Nguon.DataSource = dt_Tableinfo
    End Sub

    Private Sub DataSourceForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If cnKeToan IsNot Nothing Then cnKeToan.Dispose()
    End Sub

    Private Sub Lst_Nguon_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then CmdOK.PerformClick()
    End Sub

    Private Sub Lst_Nguon_Gridview_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Lst_Nguon_KeyDown(sender, e)
    End Sub

    ''' <summary>The focused table becomes the one the tools work on (strActiveServerTable, as the table list sets it); none focused is refused.</summary>
    Private Sub CmdOK_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Lst_Nguon_Gridview.FocusedRowHandle < 0 Then
            MsgBox("Chưa chọn nguồn dữ liệu.", Exclamation)
            Return
        End If
        sCode = CStr(Lst_Nguon_Gridview.GetRowCellValue(Lst_Nguon_Gridview.FocusedRowHandle, "TABLE_NAME"))
        strActiveServerTable = "[" & ConnectionStrings.ServerName & "].[" & ConnectionStrings.DatabaseName & "].[dbo].[" & sCode & "]"
        strActiveServerField = ""
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
