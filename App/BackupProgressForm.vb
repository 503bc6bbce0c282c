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


    ''' <summary>The backup goes to the working database's name and the time, in the Backup folder beside the Excel files.</summary>
    Private Sub BackupProgressForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        smsdb = ConnectionStrings.DatabaseName
        TxtCheDoHienHanh.Text = IO.Path.Combine(IO.Path.GetDirectoryName(ExcelFolder), "Backup", smsdb & "_" & Now.ToString("yyyyMMdd_HHmm") & ".bak")
    End Sub

    Private Sub Cmd_Backup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_Backup.Click
        Using d As New SaveFileDialog With {.FileName = TxtCheDoHienHanh.Text, .Filter = "Sao lưu (*.bak)|*.bak"}
            If d.ShowDialog() = DialogResult.OK Then TxtCheDoHienHanh.Text = d.FileName
        End Using
    End Sub

    ''' <summary>BACKUP DATABASE of the working database to the file shown.</summary>
    Private Sub Cmd_XuLy_Click(ByVal sender As Object, ByVal e As EventArgs)
        Prg.Position = 0
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(TxtCheDoHienHanh.Text))
        msql = "BACKUP DATABASE [" & smsdb & "] TO DISK = @p0"
        Try
            AccExec(msql, TxtCheDoHienHanh.Text)
        Catch ex As SqlException
            MsgBox("Không sao lưu được: " & ex.Message, MsgBoxStyle.Exclamation)
            Return
        End Try
        Prg.Position = Prg.Maximum
        MsgBox("Đã sao lưu vào " & TxtCheDoHienHanh.Text, MsgBoxStyle.Information)
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
