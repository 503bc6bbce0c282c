Imports System.Data.SqlClient
Imports System.Windows.Forms.MessageBoxIcon
Imports System.Windows.Forms.MessageBoxButtons

Public Class BackupProgressForm
#Region "Khai bao bien"
    Private cn As SqlConnection
    Private cmd As SqlCommand
    Private msql As String
    Private smsdb As String
    Private mstrsqlDB As String
    Private _Upload_ver As Boolean
#End Region

#Region "Loading Form"
    ''' <summary>
    ''' Only the Cmd_XuLy and CmdThoat clicks are wired here, after InitializeComponent has created
    ''' the buttons.
    ''' </summary>
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        AddHandler Cmd_XuLy.Click, AddressOf Cmd_XuLy_Click
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
    End Sub
#End Region

End Class
