Imports System.Data.SqlClient
''' <summary>
''' Print-setup form. The fields below hold state shared by the event handlers wired in New, rather
''' than being passed between them.
''' </summary>
Public NotInheritable Class PrintReportForm2
    Dim cnCommand As SqlClient.SqlCommand
    Dim cn As SqlClient.SqlConnection
    Dim str_ftpath_in As String
    Dim str_ftpath_out As String
    Dim Str_Dia_Chi_Cong_Ty As String
    Dim Str_Ma_So_Thue As String
    Dim StrSql As String
    Dim Str_Ten_Cong_Ty As String
    Dim Str_Dien_Thoai As String
    Dim Str_Fax As String
    Dim Str_Tieu_De As String
    Dim TU_Ngay As Date
    Dim den_ngay As Date
    Dim str_dien_giai As Date
    Dim oExcel As Microsoft.Office.Interop.Excel.Application
    Dim TrinhKy1 As String
    Dim TrinhKy2 As String
    Dim TrinhKy3 As String
    Dim GiamDoc As String
    Dim KeToanTruong As String
    Dim NgayThangNam As String
    Dim str_ngay_thang_nam As String
    Dim FileMau As String
    Dim MorongAs As String
    Dim NguoiLapBieu As String
    Dim ThuQuy As String
    Dim mabc As Integer
    Dim madt As Integer

    Public Sub New()
        InitializeComponent()
        ' Handlers must be attached after InitializeComponent, because the controls they hook are
        ' created there. Before that call each control field is Nothing, and AddHandler would
        ' throw.
        AddHandler TxtNgayIn.KeyDown, AddressOf TxtNgayIn_KeyDown
        AddHandler TxtDenNgay.KeyDown, AddressOf TxtDenNgay_KeyDown
        AddHandler TxtThang.SelectedIndexChanged, AddressOf TxtThang_SelectedIndexChanged
        AddHandler TxtThang.KeyDown, AddressOf TxtThang_KeyDown
        AddHandler TxtTuNgay.KeyDown, AddressOf TxtTuNgay_KeyDown
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler Cmd_In.Click, AddressOf Cmd_In_Click
        AddHandler Prg.Enter, AddressOf Prg_Enter
        AddHandler TxtMadtpn.KeyDown, AddressOf TxtMadtpn_KeyDown
        AddHandler OptLoaiTien.EditValueChanged, AddressOf OptLoaiTien_EditValueChanged
        AddHandler OptInNhieu.EditValueChanged, AddressOf OptInNhieu_EditValueChanged
        AddHandler OptInNhieu.KeyDown, AddressOf OptInNhieu_KeyDown
    End Sub
End Class
