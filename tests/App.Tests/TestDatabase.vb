Imports System.Data.SqlClient
Imports App

''' <summary>
''' A fresh database on the SQL Server stand-in (localhost) with App's Schema.sql applied, chosen
''' as the login would choose it, with the session's working date (today) and user set.
''' </summary>
Public NotInheritable Class TestDatabase
    Public Const User As String = "tester"
    ''' <summary>Batches of Schema.sql that the server refused in the last Create.</summary>
    Public Shared SchemaErrors As List(Of String)

    Public Shared Function Create(Optional ByVal prefix As String = "app") As String
        Dim name = prefix & "_" & Guid.NewGuid().ToString("N").Substring(0, 12)
        Using c As New SqlConnection("Data Source=localhost;Initial Catalog=master;")
            c.Open()
            Call New SqlCommand("CREATE DATABASE [" & name & "]", c).ExecuteNonQuery()
        End Using
        ConnectionStrings.ServerName = "localhost"
        ConnectionStrings.DatabaseName = name
        Using c = NewConnection()
            SchemaErrors = Schema.Apply(c)
        End Using
        ' The stand-in has no CREATE SCHEMA (its tables take any schema name); anything else refused is a fault.
        Dim faults = SchemaErrors.Where(Function(e) Not e.StartsWith("CREATE SCHEMA")).ToList()
        If faults.Count > 0 Then Throw New InvalidOperationException(String.Join(Environment.NewLine, faults))
        G.NameDtbHienHanh = name
        G.Von_bang_ngay = Today
        giaidieu.Ten_Nhan_Vien = User
        Return name
    End Function

    Private Shared Function Command(ByVal sql As String, ByVal c As SqlConnection, ByVal values() As Object) As SqlCommand
        Dim cmd As New SqlCommand(sql, c)
        For i = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
        Next
        Return cmd
    End Function

    ''' <summary>Runs sql on the test database; values go in as @p0, @p1, ...</summary>
    Public Shared Function Exec(ByVal sql As String, ParamArray values() As Object) As Integer
        Using c = NewConnection()
            Return Command(sql, c, values).ExecuteNonQuery()
        End Using
    End Function

    Public Shared Function Table(ByVal sql As String, ParamArray values() As Object) As DataTable
        Dim t As New DataTable
        Using c = NewConnection()
            Call New SqlDataAdapter(Command(sql, c, values)).Fill(t)
        End Using
        Return t
    End Function

    Public Shared Function Scalar(ByVal sql As String, ParamArray values() As Object) As Object
        Using c = NewConnection()
            Return Command(sql, c, values).ExecuteScalar()
        End Using
    End Function
End Class
