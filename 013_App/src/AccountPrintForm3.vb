Imports System.Data.SqlClient

Public Class AccountPrintForm3
    Dim Mdl_Con_sql As SqlConnection
    Dim Mdl_Com_sql As SqlCommand

    Dim Mstr_Sql As System.String
    Dim Mstr_Str_SqlKetNoi_Data As System.String
    Dim Ma_HTGL As System.String
    Dim Path_Dic_Temp As String
    Dim Path_AutoDeleteTemp As String
    Dim sSql As System.String
    Dim Mdl_Sql As System.String
    Dim CallDate As System.String

    Dim vFromDate As System.DateTime
    Dim vToDate As System.DateTime
    Dim vFromDate_Compare As System.DateTime

    Dim xlApp1 As Microsoft.Office.Interop.Excel.Application

    Dim b_string_ngayHT As System.String
    Dim b_string_ngay_in As System.String
    Dim b_string_tien_chay As System.String
    Dim Ma_kh_TV As System.String
    Dim Ma_dt_TV As System.String
    Dim Ky_hop_dong_kh As System.String
    Dim ngay_in As String
    Dim ngay_hien_tai As String
    Dim ngay_in_truoc As String
    Dim ngay_in_sau As String
    Dim str_Phan_Du_Ky As String
    Dim str_Phan_Du_Ky_truoc As String
    Dim str_Phan_Head_Ky_truoc As String
    Dim str_Phan_Head_Ky As String

    Dim DateDiff_Du_Ky As Int32
    Dim DateDiff_Du_Ky_truoc As Int32

    Dim gh_sua_hang As Boolean

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Every handler here needs the controls that InitializeComponent creates. Moving any
        ' AddHandler above that call would throw NullReferenceException.
        AddHandler Me.FormClosed, AddressOf AccountPrintForm3_FormClosed
        ' Load is attached in the constructor so the handler is in place before the form is first
        ' shown.
        AddHandler Me.Load, AddressOf AccountPrintForm3_Load
        ' Events are wired only here, so these methods must not also declare Handles for the same
        ' event, or each would run twice per event.
        AddHandler TxtNgayIn.KeyDown, AddressOf TxtNgayIn_KeyDown
        AddHandler TxtDenNgay.KeyDown, AddressOf TxtDenNgay_KeyDown
        AddHandler TxtThang.SelectedIndexChanged, AddressOf TxtThang_SelectedIndexChanged
        AddHandler TxtThang.KeyDown, AddressOf TxtThang_KeyDown
        AddHandler TxtTuNgay.KeyDown, AddressOf TxtTuNgay_KeyDown
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler CmdIn.Click, AddressOf CmdIn_Click
        AddHandler Prg.Enter, AddressOf Prg_Enter
        AddHandler TxtMatk.KeyDown, AddressOf TxtMatk_KeyDown
        AddHandler TxtManhom.KeyDown, AddressOf TxtManhom_KeyDown
        AddHandler CmdChonTkIn.Click, AddressOf CmdChonTkIn_Click
        AddHandler OptInCatkCon.CheckedChanged, AddressOf OptInCatkCon_CheckedChanged
        AddHandler OptIntatcatkcn.CheckedChanged, AddressOf OptIntatcatkcn_CheckedChanged
        AddHandler CmdListTk.Click, AddressOf CmdListTk_Click
        AddHandler OptIntheoDstk.CheckedChanged, AddressOf OptIntheoDstk_CheckedChanged
        AddHandler TxtMadtpn.KeyDown, AddressOf TxtMadtpn_KeyDown
    End Sub

End Class
