' Lets the user pick a SQL Server and database, stores both in ConnectionStrings and opens the
' menu form. On load, the server box gets a fixed entry plus a kept server name. Listing connects
' to the typed server and fills the database list from its schema. OK rejects that fixed entry or
' an empty database, stores both names, test-opens a connection, then hides the dialog and shows
' the menu.
Imports System.Data.SqlClient
Public NotInheritable Class ServerSelectDialog

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Txt_Ten_Server.Items.Add(Amkn(19) & Amkn(20) & Amkn(21) & Amkn(35) & Amkn(1) & Amkn(24) & Amkn(8) & Amkn(0) & Amkn(3))
        Txt_Ten_Server.Text = KeptServer()
    End Sub


    Private Sub CmdList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdList.Click
        Dim I As Integer, j As Integer
        Dim myConnection As SqlConnection
        Dim row As DataRow, myTable As DataTable
        ' Only the server is named here; the rest of the connection string comes from Amkn(10),
        ' which OK's string also ends with.
        myConnection = New SqlConnection("Data Source = " & Txt_Ten_Server.Text & ";" & Amkn(10))
        Lst_database.Items.Clear()

        Try
            myConnection.Open()
            ' The "databases" schema table has one row per database, named in its database_name
            ' column; no rows leaves the list empty.
            myTable = myConnection.GetSchema("databases")
            j = myTable.Rows.Count
            For I = 0 To j - 1
                row = myTable.Rows.Item(I)
                Lst_database.Items.Add(row.Item("database_name"))
            Next I
            ' Any failure in opening or reading shows one message, and the list keeps whatever
            ' rows were added before it.
            myConnection.Close()
        Catch MyError As Exception
            MsgBox(Amkn(23))
        End Try
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdThoat.Click
        End
    End Sub

    Private Sub Lst_database_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Lst_database.KeyDown
        ' Enter moves focus to the next control.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click
        ' If the server box still holds the load-time entry, it counts as no choice.
        If Txt_Ten_Server.Text = Amkn(19) & Amkn(20) & Amkn(21) & Amkn(35) & Amkn(1) & Amkn(24) & Amkn(8) & Amkn(0) & Amkn(3) Or Lst_database.Text = "" Then MsgBox(Amkn(29)) : Exit Sub
        Dim myConnection As SqlConnection = Nothing
        Dim s As String
        ConnectionStrings.ServerName = Txt_Ten_Server.Text
        ConnectionStrings.DatabaseName = Lst_database.Text
        s = Amkn(19) & ConnectionStrings.ServerName & ";" & Amkn(13) & ConnectionStrings.DatabaseName & ";" & Amkn(10)
        Try
            myConnection = New SqlConnection(s)
            myConnection.Open()
            myConnection.Close()
        Catch MyError As Exception
            MsgBox(Amkn(33))
        End Try
        ' This runs even when the test connection fails: the message is shown, but the names stay
        ' stored and the menu still opens.
        Me.Hide()
        f_L_Menu.Show()
    End Sub
End Class
