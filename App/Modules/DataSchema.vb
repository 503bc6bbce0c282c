Imports System.Data.SqlClient
Imports System.Text.RegularExpressions

''' <summary>
''' Runs Schema.sql (copied beside the program) on a database, batch by batch at its GO lines.
''' As sqlcmd does, a batch that fails does not stop the next; the failures are returned.
''' </summary>
Public NotInheritable Class Schema
    Public Shared ReadOnly Property FilePath As String
        Get
            Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Schema.sql")
        End Get
    End Property

    Public Shared Function Apply(ByVal cn As SqlConnection, Optional ByVal file As String = Nothing) As List(Of String)
        Dim failures As New List(Of String)
        For Each batch In Regex.Split(IO.File.ReadAllText(If(file, FilePath)), "^[ \t]*GO[ \t]*\r?$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
            If batch.Split(ChrW(10)).All(Function(l) l.Trim() = "" OrElse l.Trim().StartsWith("--")) Then Continue For
            Try
                Using c As New SqlCommand(batch, cn)
                    c.ExecuteNonQuery()
                End Using
            Catch ex As SqlException
                failures.Add(batch.Split(ChrW(10)).Select(Function(l) l.Trim()).First(Function(l) l <> "" AndAlso Not l.StartsWith("--")) & ": " & ex.Message)
            End Try
        Next
        Return failures
    End Function
End Class
