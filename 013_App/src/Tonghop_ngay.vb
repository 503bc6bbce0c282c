Imports System
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Public NotInheritable Class Tonghop_ngay
#Region "Khai bao bien"

    Private Sql_0 As SqlConnection
    ''' <summary>
    ''' CMD is created with the form, unlike the bare declaration in Ket_Chuyen.
    ''' </summary>
    Dim CMD As New SqlCommand
    Dim SQL As String
    Dim Sql_SoCT1 As String
    Dim Sql_SoCT2 As String
    Dim Sql_SoCT As String
    Dim Ma_TK_No As String
    Dim Ma_TK_TW As String
    Dim Ma_TK_Co As String

    Dim NgayNX_TU As Date
    Dim ngayNX_DEN As Date

    Dim xlapp As Excel.Application
    ''' <summary>
    ''' These are Double, not Integer as in Ket_Chuyen, so fractional amounts are kept.
    ''' </summary>
    Dim Giatri1 As Double
    Dim Debit As Double
#End Region

    ''' <summary>
    ''' InitializeComponent must come before the AddHandler calls below, because the controls do not
    ''' exist until it runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf Tonghop_ngay_Load
        AddHandler Me.FormClosed, AddressOf Tonghop_ngay_FormClosed
        AddHandler txt_den_ngay.KeyDown, AddressOf txt_den_ngay_KeyDown
        AddHandler txt_thang.SelectedIndexChanged, AddressOf txt_thang_SelectedIndexChanged
        AddHandler txt_thang.KeyDown, AddressOf txt_thang_KeyDown
        AddHandler txt_tu_ngay.KeyDown, AddressOf txt_tu_ngay_KeyDown
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler Cmd_In.Click, AddressOf Cmd_In_Click
        AddHandler Prg.Enter, AddressOf Prg_Enter
        AddHandler Txt_DenSo.KeyDown, AddressOf Txt_DenSo_KeyDown
    End Sub

End Class
