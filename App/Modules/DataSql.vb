Imports System.Data.SqlClient

''' <summary>
''' SQL helpers over the session's connection (DataSession): values, lists, statements, the
''' auto-number counters, the action log and the ADO recordsets of the older forms.
''' </summary>
Module DataSql
    ''' <summary>First line of the batches sent through Goi_SQL_Orders: no row counts, so the recordset is the query's.</summary>
    Public thu_vien_anh_VS16 As String = "SET NOCOUNT ON"
    Public e_sql As String
    ''' <summary>The recordsets of Goi_SQL_Orders and rs_Get_normal.</summary>
    Public x_Rst As Object, rs As ADODB.Recordset

    Private Function Cmd(ByVal sql As String, ByVal cn As SqlConnection, ParamArray values() As Object) As SqlCommand
        Dim c As New SqlCommand(sql, If(cn, SqlConn))
        For i = 0 To values.Length - 1
            c.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
        Next
        Return c
    End Function

    Public Function gbDBQuote(ByVal s As String) As String
        Return "N'" & Replace(s, "'", "''") & "'"
    End Function

    ''' <summary>Runs sql on cn; 0 when it ran, else the error's number.</summary>
    Public Function ghi_sql(ByVal sql As String, ByVal cn As SqlConnection) As Long
        Try
            Cmd(sql, cn).ExecuteNonQuery()
            Return 0
        Catch ex As SqlException
            Return ex.Number
        End Try
    End Function

    ''' <summary>Runs sql on the session's connection; False when it fails, with a message if asked.</summary>
    Public Function gbSqlExec(ByVal sql As String, Optional ByVal showError As Boolean = True) As Boolean
        Try
            Cmd(sql, Nothing).ExecuteNonQuery()
            Return True
        Catch ex As SqlException
            If showError Then MessageBox.Show(ex.Message, "SQL", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Public Function gf_ExecuteSQL_NoUpdate(ByVal sql As String) As Boolean
        Return gbSqlExec(sql, True)
    End Function

    ''' <summary>The first value that sql gives, or defaultValue when it gives none (or NULL).</summary>
    Public Function Tim_gia_tri(ByVal cn As SqlConnection, ByVal sql As String, Optional ByVal defaultValue As Object = "") As Object
        Return Scalar(cn, sql, defaultValue)
    End Function

    Private Function Scalar(ByVal cn As SqlConnection, ByVal sql As String, ByVal defaultValue As Object, ParamArray values() As Object) As Object
        Dim v = Cmd(sql, cn, values).ExecuteScalar()
        Return If(v Is Nothing OrElse IsDBNull(v), defaultValue, v)
    End Function

    ''' <summary>On a connection of its own.</summary>
    Public Function gf_GetValue_SQL(ByVal sql As String) As Object
        Using cn = NewConnection()
            Return Tim_gia_tri(cn, sql)
        End Using
    End Function

    Public Function gf_GetValue_SQL_NoConnect(ByVal sql As String) As Object
        Return Tim_gia_tri(Nothing, sql)
    End Function

    ''' <summary>The first column of every row; none when the query fails.</summary>
    Public Function Get_List_From_Sql(ByVal sql As String, Optional ByVal cn As SqlConnection = Nothing) As List(Of String)
        Dim l As New List(Of String)
        Try
            Using r = Cmd(sql, cn).ExecuteReader()
                While r.Read()
                    l.Add(If(r.IsDBNull(0), "", CStr(r(0))))
                End While
            End Using
        Catch ex As SqlException
        End Try
        Return l
    End Function

    ''' <summary>The accounts the user may see as a condition on column: each entry is an account or the head of its group.</summary>
    Public Function Get_Where_For_User_Nhom_Tk(ByVal accounts As List(Of String), ByVal column As String) As String
        If accounts Is Nothing OrElse accounts.Count = 0 Then Return "1=1"
        Return "(" & String.Join(" OR ", accounts.Select(Function(a) column & " LIKE " & gbDBQuote(a.Trim() & "%"))) & ")"
    End Function

    ''' <summary>A setting's value from HT_ThietLap, "" when it is not set.</summary>
    Public Function FGetSetting(ByVal cn As SqlConnection, ByVal name As String) As String
        Return CStr(Scalar(cn, "SELECT Gia_Tri FROM HT_ThietLap WHERE Ma_Thiet_Lap = @p0", "", name))
    End Function

#Region "Auto-number counters"
    ''' <summary>Moves the counter of table on by one (starting it at 1).</summary>
    Public Sub Update_Key_AutoNumber(ByVal table As String, Optional ByVal cn As SqlConnection = Nothing)
        If Cmd("UPDATE AutoNumber SET Key_Number = Key_Number + 1 WHERE NameTable = @p0", cn, table).ExecuteNonQuery() = 0 Then
            Cmd("INSERT INTO AutoNumber (NameTable, Key_Number) VALUES (@p0, 1)", cn, table).ExecuteNonQuery()
        End If
    End Sub

    ''' <summary>The counter's present value as text, "0" before its first move.</summary>
    Public Function Data_String_NameTable(ByVal table As String) As String
        Return CStr(Scalar(Nothing, "SELECT Key_Number FROM AutoNumber WHERE NameTable = @p0", 0, table))
    End Function

    ''' <summary>A counter's value as a voucher number: ten digits, so numbers sort as text.</summary>
    Public Function Val_String(ByVal s As String) As String
        Return Format(Val(s), "0000000000")
    End Function
#End Region

    ''' <summary>
    ''' Writes the action log (BrariTor_DACID): year, date, time, action code, kind and text arrive
    ''' as SQL literals in single quotes and are stored without them, with the user signed in.
    ''' </summary>
    Public Sub LuuInBrariTorDACID(ByVal nam As String, ByVal ngay As String, ByVal gio As String, ByVal ma As String, ByVal kieu As Integer, ByVal noiDung As String)
        Dim u As Func(Of String, String) = Function(v) If(v.Length >= 2 AndAlso v.StartsWith("'") AndAlso v.EndsWith("'"), v.Substring(1, v.Length - 2), v)
        Cmd("INSERT INTO BrariTor_DACID (Nam_So, Ngay, Gio, Ma_CN, Kieu, Noi_Dung, User_ID) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)", Nothing,
            u(nam), u(ngay), u(gio), u(ma), kieu, u(noiDung), giaidieu.Ten_Nhan_Vien).ExecuteNonQuery()
    End Sub

#Region "ADO recordsets"
    ''' <summary>Opens sql's rows as x_Rst on the connection of Mo_ket_noi_SQL; x_Rst stays closed when it fails.</summary>
    Public Sub Goi_SQL_Orders(ByVal sql As String)
        x_Rst = New ADODB.Recordset()
        If x_Cnn Is Nothing Then Mo_ket_noi_SQL()
        Try
            x_Rst.Open(sql, x_Cnn)
        Catch ex As SqlException
            x_Rst.Close()
        End Try
    End Sub

    Public Sub rs_Get_normal(ByVal sql As String, Optional ByVal cn As ADODB.Connection = Nothing)
        If cn Is Nothing Then ConnectADO() : cn = x_Cnn
        rs = New ADODB.Recordset()
        rs.Open(sql, cn)
    End Sub
#End Region

#Region "Dates"
    ''' <summary>A date (or its text in the current culture) as yyyy-MM-dd, the form SQL reads in any language.</summary>
    Public Function daTaOra(ByVal d As Object) As String
        Return CDate(d).ToString("yyyy-MM-dd")
    End Function

    ''' <summary>The time of day alone ("14:08:44"), as the action log stores it.</summary>
    Public Function Time() As String
        Return TimeOfDay.ToString("HH:mm:ss")
    End Function

    ''' <summary>Mid(s, start, length) as a number.</summary>
    Public Function TMID(ByVal s As String, ByVal start As Integer, ByVal length As Integer) As Double
        Return Val(Mid(s, start, length))
    End Function
#End Region
End Module

''' <summary>First and last day of a period given as yyyyMMdd (e.g. 20071201), as dd/MM/yyyy for CONVERT(datetime, ..., 103).</summary>
Public Class mayxuat
    Private Shared Function First(ByVal giaidoan As Object) As Date
        Dim p = CLng(giaidoan)
        Return New Date(CInt(p \ 10000), CInt((p \ 100) Mod 100), 1)
    End Function

    Public Function timngaydauthang(ByVal giaidoan As Object) As String
        Return First(giaidoan).ToString("dd/MM/yyyy")
    End Function

    Public Function timngaycuoithang(ByVal giaidoan As Object) As String
        Return First(giaidoan).AddMonths(1).AddDays(-1).ToString("dd/MM/yyyy")
    End Function
End Class
