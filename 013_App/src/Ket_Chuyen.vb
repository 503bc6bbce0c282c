Imports System
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Public NotInheritable Class Ket_Chuyen
#Region "Khai bao bien"
    Private Sql_0 As SqlConnection
    Dim CMD As SqlCommand
    Dim SQL As String
    Dim Sql1 As String
    Dim Ngan_Ngu As String
    Dim Loai_Ct As String
    Dim String_Value As String
    Dim Ky_Hieu As String

    Dim da As SqlDataAdapter
    Dim tb As DataTable
    Dim NgayNX_TU As Date
    Dim ngayNX_DEN As Date
    Dim NgayIn As Date
    Dim So_Bat_Dau As String
    Dim So_Ket_Thuc As String
    ''' <summary>
    ''' These are Integer fields, so any fractional amount assigned to them is lost.
    ''' </summary>
    Dim Giatri1 As Integer
    Dim Debit As Integer
    Dim TonG As Boolean

#End Region

    ''' <summary>
    ''' Handlers are attached here rather than through Handles clauses. InitializeComponent must run
    ''' first because it creates the controls being wired, and wiring them earlier would throw
    ''' NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosed, AddressOf Ket_Chuyen_FormClosed
        AddHandler Me.Load, AddressOf Ket_Chuyen_Load
        AddHandler txt_ngay_in.KeyDown, AddressOf txt_ngay_in_KeyDown
        AddHandler txt_den_ngay.KeyDown, AddressOf txt_den_ngay_KeyDown
        AddHandler txt_thang.SelectedIndexChanged, AddressOf txt_thang_SelectedIndexChanged
        AddHandler txt_thang.KeyDown, AddressOf txt_thang_KeyDown
        AddHandler txt_tu_ngay.KeyDown, AddressOf txt_tu_ngay_KeyDown
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler Cmd_In.Click, AddressOf Cmd_In_Click
    End Sub

End Class
