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

    ''' <summary>
    ''' These public fields stay Nothing until something assigns them, so code that reads them after
    ''' the dialog must allow for Nothing.
    ''' </summary>
    Public _value1 As String
    Public _value2 As String
    Public _value3 As String
    Public _value4 As String
    Public _value5 As String


#Region "Connection"


#End Region
#End Region
    ''' <summary>
    ''' Handlers are attached after InitializeComponent, which creates the grid and buttons.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        AddHandler Lst_Nguon.KeyDown, AddressOf Lst_Nguon_KeyDown
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler Cmd_OK.Click, AddressOf Cmd_OK_Click
    End Sub

End Class
