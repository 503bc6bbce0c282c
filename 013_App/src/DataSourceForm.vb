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

End Class
