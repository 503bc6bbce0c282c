' Sets up a worker that connects to SQL Server when it is built and loads its settings. The
' constructor opens the connection, binds the shared command to it, and stores the caller's
' options, progress bar and level. It then reads the TAILIEU rows of dbsys.limit_system over that
' connection and takes the server, database, user, password and database list from them,
' decrypting the user and password. Any failure on that path disposes the connection and rethrows.
Imports System.Data.SqlClient
Imports System.String

Public NotInheritable Class AllocationWorker
#Region "Khai khao bien trong class"
    Private DataCode As String
    Private DatabaseList As String
    Private FinishedLevel As Integer
    Private Value1 As Integer
    Private Value2 As Integer
    Private Value3 As Integer
    Private Value4 As Integer
    Private DetailOption As Integer
    Private AllocationMode As Integer
    Private ReadOnly Connection As SqlConnection
    Private Command As New SqlCommand
    Private Adapter As SqlDataAdapter
    Private ReadOnly Table As DataTable
    Private ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Private ServerName As String
    Private DatabaseName As String
    Private UserName As String
    Private Password As String
#End Region

#Region "New"
    Public Sub New(ByVal aOptXuatChiTiet As Integer, ByVal aOptCachPhanBo As Integer, ByVal ana_va As String, ByVal mCapTPHT As Integer, ByVal aPB As DevExpress.XtraEditors.ProgressBarControl)
        MyBase.New()
        ' The connection is opened here and stays open for the worker's lifetime; a constructor that
        ' throws releases it. The shared command below is bound to it.
        Connection = AppResources.sqlconnect()
        Try
            Connection.Open()
            Command = New SqlCommand With {
                .Connection = Connection
            }

            DetailOption = aOptXuatChiTiet
            AllocationMode = aOptCachPhanBo
            ProgressBar = aPB

            DatabaseList = ana_va
            FinishedLevel = mCapTPHT

            ' DataCode comes from the current database connection setting and a value from
            ' ConstantLookup.
            DataCode = ResourceReader.MafData(AppResources.sql_connect_DataBase_Current, ConstantLookup.GetConstant(988528))
            Dim xhd As DataTable
            xhd = ConnectDB.ExecuteQueryDataTable("SELECT limit_value from dbsys.limit_system WHERE limit_code='TAILIEU'", ConnectDB.sql_Server_System, "", "", "", Connection)
            ' Only shows a message; construction continues once the box is closed.
            If xhd.Rows.Count = ConstantLookup.GetConstant(988532) Then
                Dim ra As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show("Tính năng chỉ khả dụng trên bản SyteLix Soft_FULL", "")
            End If

            ' Each row index comes from ConstantLookup; an index past the rows throws and reaches
            ' the Catch.
            ServerName = DataHelper.txt_Null(xhd.Rows(ConstantLookup.GetConstant(988536))("Server_data"))
            DatabaseName = DataHelper.txt_Null(xhd.Rows(ConstantLookup.GetConstant(988540))("DataBase_Current"))
            UserName = DataHelper.txt_Null(xhd.Rows(ConstantLookup.GetConstant(988544))("Username"))
            ' Stored encrypted, so it is decrypted in place.
            UserName = DataHelper.Decryption(UserName)
            Password = DataHelper.txt_Null(xhd.Rows(ConstantLookup.GetConstant(988548))("Password"))
            Password = DataHelper.Decryption(Password)

            DatabaseList = DataHelper.txt_Null(xhd.Rows(ConstantLookup.GetConstant(988552))("Database_List"))

        Catch
            Connection.Dispose()
            ' The bare Throw rethrows the original exception with its stack trace.
            Throw
        End Try
    End Sub

#End Region
End Class
