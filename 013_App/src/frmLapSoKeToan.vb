Imports System.Data.SqlClient

''' <summary>
''' Dialog that collects the period, print date, filters, columns and template, then builds or
''' cancels the chosen ledger or report.
''' </summary>
Public NotInheritable Class frmLapSoKeToan
    Private mv_Connection As SqlConnection
    Private mv_Command As SqlCommand
    '
    Private ngay_tu_so As Date, ngay_den_so As Date, ngay_in_so As Date
    Private Matk As String, madmco As String, Maytcp As String, _
                Thang As String, dstk_chiphi As String, _
                dscot_gop As String
    ''' <summary>
    ''' The option captions are read from the resources once, when each form instance is
    ''' constructed, so an open form does not see later resource changes.
    ''' </summary>
    Private ReadOnly My_lua_chon_1_Chung_tu As String = ResourceReader.GetText(AppResources.Strings, ConstantLookup.GetConstant(1116056))
    Private ReadOnly My_lua_chon_2_Bao_cao_cong_no As String = ResourceReader.GetText(AppResources.Strings, ConstantLookup.GetConstant(1116060))
    Private ReadOnly My_lua_chon_3_So_Chi_Tiet_Theo_Tai_Khoan_Cap_1 As String = ResourceReader.GetText(AppResources.Strings, ConstantLookup.GetConstant(1116064))
    Private ReadOnly My_lua_chon_4_So_Chu_Tai_Khoan As String = ResourceReader.GetText(AppResources.Strings, ConstantLookup.GetConstant(1116068))
    Private ReadOnly My_lua_chon_5_Bang_tong_hop_phat_sinh_tk As String = ResourceReader.GetText(AppResources.Strings, ConstantLookup.GetConstant(1116072))
    Private ReadOnly My_lua_chon_6_So_tk_theo_doi_chiphi As String = ResourceReader.GetText(AppResources.Strings, ConstantLookup.GetConstant(1116076))
    Private lua_chon_kieu_BC As String
    Private ReadOnly My_lua_chon_8_Tk As String = ResourceReader.GetText(AppResources.Strings, ConstantLookup.GetConstant(1116080))
    Private oExcel As Microsoft.Office.Interop.Excel.Application
    Private oBook As Microsoft.Office.Interop.Excel.Workbook

#Region "Form"
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' These subscriptions must stay after InitializeComponent, which creates the controls;
        ' before it the fields are Nothing and AddHandler would throw. Each handler is attached
        ' only once here, so also adding a Handles clause for the same event would make it run
        ' twice.
        AddHandler MyBase.KeyDown, AddressOf frm_KeyDown
        AddHandler MyBase.Load, AddressOf frm_Load
        AddHandler MyBase.FormClosed, AddressOf frm_FormClosed
        AddHandler CboThang.SelectedIndexChanged, AddressOf CboThang_SelectedIndexChanged
        AddHandler txt_ngay_in_so.KeyDown, AddressOf txt_ngay_in_so_KeyDown
        AddHandler txt_den_ngay.KeyDown, AddressOf txt_den_ngay_KeyDown
        AddHandler txt_tu_ngay.KeyDown, AddressOf txt_tu_ngay_KeyDown
        AddHandler CmdOK.Click, AddressOf CmdOK_Click
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler Prg.Enter, AddressOf Prg_Enter
        AddHandler CheckEdit_Madmco.CheckedChanged, AddressOf CheckEdit_Madmco_CheckedChanged
        AddHandler CheckEdit_Maytcp.CheckedChanged, AddressOf CheckEdit_Maytcp_CheckedChanged
        AddHandler CheckEdit_Matk.CheckedChanged, AddressOf CheckEdit_Matk_CheckedChanged
        AddHandler CheckEdit_Ma_ct.CheckedChanged, AddressOf CheckEdit_Ma_ct_CheckedChanged
        AddHandler txt_Ma_ct.KeyDown, AddressOf txt_Ma_ct_KeyDown
        AddHandler txt_dsCot_gop.KeyDown, AddressOf txt_dsCot_gop_KeyDown
        AddHandler Cmd_ListAllCombo.Click, AddressOf Cmd_ListAllCombo_Click
        AddHandler txt_dsCot_In.KeyDown, AddressOf txt_dsCot_In_KeyDown
    End Sub
#End Region

End Class
