Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' What the maintenance forms (and 014's LoginForm) share. A user of the program is a SQL Server
''' login; with encryption "T" the password that SQL Server keeps is Encrypt(typed password), with "F"
''' the typed password itself, so the log-in tries the typed password and then its encrypted form.
''' </summary>
Public Module MaintenanceData
    Public Const DefaultServer As String = "localhost"

    Public Function Encrypt(ByVal password As String) As String
        Using h = SHA256.Create()
            Return Convert.ToBase64String(h.ComputeHash(Encoding.UTF8.GetBytes(password)))
        End Using
    End Function

    ''' <summary>The password that SQL Server keeps for the choice "T"/"F" of an encryption column.</summary>
    Public Function Kept(ByVal password As String, ByVal encryption As String) As String
        Return If(Trim(encryption).ToUpperInvariant() = "T", Encrypt(password), password)
    End Function

    Public Function Connect(ByVal server As String, Optional ByVal database As String = "master") As SqlConnection
        Dim b As New SqlConnectionStringBuilder With {.DataSource = server, .InitialCatalog = database, .Pooling = False}
        Dim c As New SqlConnection(b.ConnectionString)
        c.Open()
        Return c
    End Function

    ''' <summary>Runs a statement with its values as @0, @1...; or, with proc, a stored procedure with
    ''' name/value pairs (a Nothing value leaves the parameter to its default).</summary>
    Public Function Query(ByVal server As String, ByVal sql As String, ByVal proc As Boolean, ByVal ParamArray values() As Object) As DataTable
        Using c = Connect(server), cmd As New SqlCommand(sql, c)
            If proc Then
                cmd.CommandType = CommandType.StoredProcedure
                For i = 0 To values.Length - 1 Step 2
                    If values(i + 1) IsNot Nothing Then cmd.Parameters.AddWithValue(CStr(values(i)), values(i + 1))
                Next
            Else
                For i = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@" & i, If(values(i), DBNull.Value))
                Next
            End If
            Dim t As New DataTable
            Using a As New SqlDataAdapter(cmd)
                a.Fill(t)
            End Using
            Return t
        End Using
    End Function

    Public Function Databases(ByVal server As String) As List(Of String)
        Using c = Connect(server)
            Return c.GetSchema("databases").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("database_name"))).OrderBy(Function(n) n).ToList()
        End Using
    End Function

    ''' <summary>The server's SQL logins; with a database, those whose default database it is.</summary>
    Public Function Logins(ByVal server As String, Optional ByVal database As String = Nothing) As List(Of String)
        Dim t = Query(server, "SELECT name FROM syslogins WHERE isntname = 0 AND name NOT LIKE '##%'" & If(database Is Nothing, "", " AND dbname = @0") & " ORDER BY name", False, database)
        Return t.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToList()
    End Function

    ''' <summary>Creates the login, or gives an existing one the new password.</summary>
    Public Sub SaveLogin(ByVal server As String, ByVal user As String, ByVal keptPassword As String, Optional ByVal database As String = Nothing)
        If Logins(server).Contains(user, StringComparer.OrdinalIgnoreCase) Then
            SetPassword(server, user, keptPassword)
        Else
            Query(server, "sp_addlogin", True, "@loginame", user, "@passwd", keptPassword, "@defdb", database)
        End If
    End Sub

    Public Sub SetPassword(ByVal server As String, ByVal user As String, ByVal keptPassword As String)
        Query(server, "sp_password", True, "@old", DBNull.Value, "@new", keptPassword, "@loginame", user)
    End Sub

    Public Sub FillList(ByVal list As ListBox, ByVal items As IEnumerable(Of String))
        list.Items.Clear()
        list.Items.AddRange(items.Cast(Of Object)().ToArray())
    End Sub

    ''' <summary>Runs a job and shows its error, or with quiet keeps it to itself; True when it ran.</summary>
    Public Function Attempt(ByVal job As Action, Optional ByVal quiet As Boolean = False) As Boolean
        Try
            job()
            Return True
        Catch ex As Exception
            If Not quiet Then MsgBox(ex.Message)
            Return False
        End Try
    End Function

    Friend Function Quote(ByVal name As String) As String
        Return "[" & name.Replace("]", "]]") & "]"
    End Function

    Friend Sub ShowText(ByVal owner As Form, ByVal title As String, ByVal text As String)
        Dim w As New RichTextWindow With {.Text = title}
        w.ContentBox.Text = text
        w.Show(owner)
    End Sub
End Module

''' <summary>The job that MaintenanceForm opens a shared form for.</summary>
Friend Enum MaintenanceJob
    None
    Detach
    Drop
    DeleteUser
    SaveUsers
    EncryptPasswords
End Enum
