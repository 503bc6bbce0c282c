Imports System.Data.SqlClient

''' <summary>
''' The session: the server and database chosen at the login (ConnectionStrings) and the
''' connections built from them, "Data Source=server;Initial Catalog=database;" with no
''' credentials; the working date, year and user.
''' </summary>
Module DataSession
    Private mConn As SqlConnection, mConnText As String
    Public Con As SqlConnection
    Public x_Cnn As ADODB.Connection
    Public TuNgay As Date = #1/1/1900#, DenNgay As Date = #1/1/1900#
    Public TenSoTongHop As String = "Sổ tổng hợp"
    Public l_tk As String = "", gbChiNhanh As String = "", strKeToanTemp_Luong As String = ""
    Public strActiveServerTable As String = "", strActiveServerField As String = ""
    Public strServerTable As String, strBanggoc As String, strCotgoc As String, strLastDirectory As String
    ''' <summary>Accounts the user may see; Nothing or empty means all.</summary>
    Public user_tk_truy_cap As List(Of String)

    Public Function ConnectionText(Optional ByVal database As String = Nothing) As String
        Return "Data Source=" & ConnectionStrings.ServerName & ";Initial Catalog=" & If(database, ConnectionStrings.DatabaseName) & ";"
    End Function

    Public Function NewConnection(Optional ByVal database As String = Nothing) As SqlConnection
        Dim c As New SqlConnection(ConnectionText(database))
        c.Open()
        Return c
    End Function

    ''' <summary>The program's shared open connection; opened again when the login's choice changes.</summary>
    Public ReadOnly Property SqlConn As SqlConnection
        Get
            If mConn Is Nothing OrElse mConnText <> ConnectionText() OrElse mConn.State <> ConnectionState.Open Then
                If mConn IsNot Nothing Then mConn.Dispose()
                mConnText = ConnectionText()
                mConn = NewConnection()
            End If
            Return mConn
        End Get
    End Property

    Public ReadOnly Property cnn As SqlConnection
        Get
            Return SqlConn
        End Get
    End Property

    Public ReadOnly Property SetDB As SqlConnection
        Get
            Return SqlConn
        End Get
    End Property

    Public ReadOnly Property tenDB As String
        Get
            Return ConnectionStrings.DatabaseName
        End Get
    End Property

    Public ReadOnly Property gf_CnStr_KeToan As String
        Get
            Return ConnectionText()
        End Get
    End Property

    ''' <summary>The working year, that of the working date.</summary>
    Public Function N() As Integer
        Return G.Von_bang_ngay.Year
    End Function

    ''' <summary>First and last day of month m of the working year.</summary>
    Public Function Dau_thang(ByVal m As Integer) As Date
        Return New Date(N(), m, 1)
    End Function

    Public Function Cuoi_thang(ByVal m As Integer) As Date
        Return Dau_thang(m).AddMonths(1).AddDays(-1)
    End Function

    ''' <summary>Opens cn on the session's database (or the one named) unless it is open; 0 when it is, else the error's number.</summary>
    Public Function taoketnoi(ByRef cn As SqlConnection, Optional ByVal database As String = Nothing) As Long
        Try
            If cn Is Nothing OrElse cn.State <> ConnectionState.Open Then cn = NewConnection(database)
            Return 0
        Catch ex As SqlException
            Return ex.Number
        End Try
    End Function

    ''' <summary>True when LockPermissionForm has locked the month of ngay for the user signed in (an active row of BrariTor_ThangDaoDong_Khoa).</summary>
    Public Function MonthLocked(ByVal ngay As Date) As Boolean
        Using c As New SqlCommand("SELECT COUNT(*) FROM BrariTor_ThangDaoDong_Khoa WHERE Nam_So = @p0 AND Thang = @p1 AND User_ID = @p2 AND ACTIVE = 1", SqlConn)
            c.Parameters.AddWithValue("@p0", ngay.Year) : c.Parameters.AddWithValue("@p1", ngay.Month) : c.Parameters.AddWithValue("@p2", giaidieu.Ten_Nhan_Vien)
            Return CInt(c.ExecuteScalar()) > 0
        End Using
    End Function

    Public Sub ConnectData()
        Con = SqlConn
    End Sub

    Public Sub ConnectADO()
        ' Opened again when the login's choice of database changes, as SqlConn is.
        If x_Cnn Is Nothing OrElse x_Cnn.State = 0 OrElse x_Cnn.ConnectionString <> "Provider=SQLOLEDB;" & ConnectionText() Then
            x_Cnn = New ADODB.Connection()
            x_Cnn.Open("Provider=SQLOLEDB;" & ConnectionText())
        End If
    End Sub

    Public Sub Mo_ket_noi_SQL()
        ConnectADO()
    End Sub

    Public Sub Ngat_ket_noi_SQL()
        If x_Cnn IsNot Nothing Then x_Cnn.Close()
        x_Cnn = Nothing
    End Sub

    Public Sub generate_command_Connect()
        ConnectData()
    End Sub

    ''' <summary>The export file chosen in VoucherPrintForm3 (AccessFileEdit); IsAction: focus may move on a refusal.</summary>
    Public AccessFile As String = "", IsAction As Boolean = True

    ''' <summary>The connection to the export file: SqlClient opens it as the server's database file (AttachDbFilename), named as the file; none chosen: the session's database.</summary>
    Public Function Get_Connection_Status_Access() As String
        If AccessFile = "" Then Return ConnectionText()
        Return "Data Source=" & ConnectionStrings.ServerName & ";AttachDbFilename=" & AccessFile & ";Initial Catalog=" & IO.Path.GetFileNameWithoutExtension(AccessFile) & ";"
    End Function
End Module

''' <summary>The login's choices: the database in use, the unit, the working date and the department.</summary>
Module G
    Public NameDtbHienHanh As String = "", Dvsd As String = "", bophan As String = ""
    Public Von_bang_ngay As Date = Today
    ''' <summary>The prefix that CostSummaryForm's lookups keep their codes to; empty: all codes.</summary>
    Public namdmco As String = ""
End Module

''' <summary>The main window's period: the accounting date and the fiscal year.</summary>
Module f
    Public ReadOnly Property cmNgayHachToan As Date
        Get
            Return G.Von_bang_ngay
        End Get
    End Property

    Public ReadOnly Property cmvNIENDO As String
        Get
            Return CStr(N())
        End Get
    End Property
End Module

''' <summary>The user signed in.</summary>
Module giaidieu
    Public Ten_Nhan_Vien As String = ""
End Module

''' <summary>A report's period, set by the report form.</summary>
Module cls
    Public tu_ngay, den_ngay, tu_thang, den_thang, tu_nam, den_nam As Integer
End Module

Module Data_BaoCao
    Public mDataNow As String = ""

    Public Class DKBC1
        Public Shared ReadOnly Property Connection As SqlConnection
            Get
                Return SqlConn
            End Get
        End Property
    End Class
End Module

''' <summary>
''' The program's own resources. Strings is the hidden string table (README): it decodes nothing.
''' </summary>
Module AppResources
    Public Function sqlconnect() As SqlConnection
        Return New SqlConnection(ConnectionText())
    End Function

    Public ReadOnly Property sql_connect_DataBase_Current As String
        Get
            Return ConnectionStrings.DatabaseName
        End Get
    End Property

    Public ReadOnly Property Strings As Object
        Get
            Return Nothing
        End Get
    End Property
End Module

''' <summary>Queries on a connection the caller holds, or on the server named.</summary>
Public NotInheritable Class ConnectDB
    Public Shared ReadOnly Property sql_Server_System As String
        Get
            Return ConnectionStrings.ServerName
        End Get
    End Property

    Public Shared Function ExecuteQueryDataTable(ByVal sql As String, ByVal server As String, ByVal database As String, ByVal user As String, ByVal password As String, Optional ByVal cn As SqlConnection = Nothing) As DataTable
        Dim t As New DataTable
        If cn Is Nothing Then
            Using c As New SqlConnection("Data Source=" & server & ";Initial Catalog=" & If(database = "", ConnectionStrings.DatabaseName, database) & ";" & If(user = "", "", "User ID=" & user & ";Password=" & password & ";"))
                Call New SqlDataAdapter(sql, c).Fill(t)
            End Using
        Else
            Call New SqlDataAdapter(sql, cn).Fill(t)
        End If
        Return t
    End Function
End Class

Public NotInheritable Class DataHelper
    Public Shared Function txt_Null(ByVal v As Object) As String
        Return If(v Is Nothing OrElse IsDBNull(v), "", CStr(v))
    End Function

    ''' <summary>The stored credentials' cipher is not known here; the text is given back as stored.</summary>
    Public Shared Function Decryption(ByVal s As String) As String
        Return s
    End Function
End Class

''' <summary>A connection to the session's database (ChargeReportForm) that fills lookups from a query.</summary>
Public Class ketnoi
    Public cn As SqlConnection

    Public Sub moketnoi()
        cn = NewConnection()
    End Sub

    Public Sub dongketnoi()
        If cn IsNot Nothing Then cn.Dispose()
        cn = Nothing
    End Sub

    Public Sub fill_to_Combo(ByVal sql As String, ByVal valueMember As String, ByVal displayMember As String, ByVal editor As Object)
        Dim t As New DataTable
        Call New SqlDataAdapter(sql, cn).Fill(t)
        editor.Properties.DataSource = t
        editor.Properties.ValueMember = valueMember
        editor.Properties.DisplayMember = displayMember
    End Sub

    ''' <summary>As fill_to_Combo, with a first row standing for all (its value "").</summary>
    Public Sub fill_to_Combo_chontatca(ByVal sql As String, ByVal valueMember As String, ByVal displayMember As String, ByVal editor As Object, ByVal allText As String)
        fill_to_Combo(sql, valueMember, displayMember, editor)
        Dim t As DataTable = editor.Properties.DataSource, r = t.NewRow()
        r(displayMember) = allText
        t.Rows.InsertAt(r, 0)
    End Sub
End Class

Public Class clsKetnoiCSDL
    Public Function KetNoiCSDL(Optional ByVal kind As String = "") As SqlConnection
        Return NewConnection()
    End Function
    Public Function ExecuteSqlStoredProcedure_DataTable(ByVal cmd As SqlCommand) As DataTable
        Dim t As New DataTable
        Call New SqlDataAdapter(cmd).Fill(t)
        Return t
    End Function

    ''' <summary>The rows of the stored procedure of that name, on a connection of its own.</summary>
    Friend Shared Function Procedure(ByVal name As String) As DataTable
        Using cn = NewConnection(), cmd As New SqlCommand(name, cn) With {.CommandType = CommandType.StoredProcedure}
            Return New clsKetnoiCSDL().ExecuteSqlStoredProcedure_DataTable(cmd)
        End Using
    End Function
End Class

''' <summary>The catalogs of CostSummaryForm, each read by the stored procedure of its name.</summary>
Public NotInheritable Class blTaikhoan
    Public Shared Function Taikhoan_All() As DataTable
        Return clsKetnoiCSDL.Procedure("Taikhoan_All")
    End Function
End Class

Public NotInheritable Class blDmdonvi
    Public Shared Function DmDonVi_ALLNewCreat() As DataTable
        Return clsKetnoiCSDL.Procedure("DmDonVi_ALLNewCreat")
    End Function
End Class

Public NotInheritable Class blDmDDCP
    Public Shared Function DmDDCP_Dodang_Getdata_cbo() As DataTable
        Return clsKetnoiCSDL.Procedure("DmDDCP_Dodang_Getdata_cbo")
    End Function
End Class

Public NotInheritable Class blDmChiphi
    Public Shared Function DmChiPhi_SXC_Getdata() As DataTable
        Return clsKetnoiCSDL.Procedure("dmChiPhi_SXC_Getdata")
    End Function
End Class

''' <summary>Opens a stored procedure's rows as a recordset on the caller's connection.</summary>
Public Class Store
    Public Sub LoadRecordset(ByRef rs As ADODB.Recordset, ByVal procedure As String, ByVal cn As SqlConnection)
        Dim ado As New ADODB.Connection()
        ado.Open("Provider=SQLOLEDB;" & cn.ConnectionString)
        rs = New ADODB.Recordset()
        rs.Open("EXEC " & procedure, ado)
        ado.Close()
    End Sub

    Public Sub CloseRecordset(ByRef rs As ADODB.Recordset)
        If rs IsNot Nothing Then rs.Close()
        rs = Nothing
    End Sub
End Class
