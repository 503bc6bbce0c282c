Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Imports DevExpress.XtraEditors.Controls
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public NotInheritable Class ReportSelectionForm

    Private cnnOpen As SqlConnection
    Private cmdExec As SqlCommand
    ''' <summary>
    ''' These hold Excel Interop COM objects as form fields, so they stay referenced as long as the
    ''' form does.
    ''' </summary>
    Private myExcel As Excel.Application
    Private myBook As Excel.Workbook
    Dim myPath As String
    Dim Tenfile As String
    Dim Chon_tk_trennhom_ve_kho As String
    Dim Chon_tk_xuathang As String
    Dim Chon_tk_doanhthu As String
    Dim Chon_tk_ktdm As String
    Dim Ngay_thang_nam_HT As Date
    Dim Ngay_Truoc_Tu_Ngay As Date
    Dim Ngay_Dau_Thang_Tu_Ngay As Date
    Dim Dim_StrTable_Name As String
    Dim strTenFileThamChieu As String
    Dim Dim_Strmahang As String
    Dim Dim_Strma_kho As String
    Dim Dim_Strmakh As String
    Dim Dim_Strmanhom As String
    Dim Dim_Strmasonhom As String
    Dim Dim_Strmahang_to As String
    Dim Dim_Strma_kho_to As String
    Dim Dim_Strmakh_to As String
    Dim Dim_Strmanhom_to As String
    Dim Dim_Strmasonhom_to As String
    Dim Dim_Strngay_lapbt_tu As String
    Dim Dim_Strngay_lapbt_den As String
    Dim StrSQL As String
#Region "KHAI BAO BIEN GLOBALS"
    Dim Dim_strtungay As String
    Dim Dim_strdenngay As String
#End Region
    Dim intMaphieu As Integer

    ''' <summary>
    ''' With Just My Code enabled, the debugger steps over this constructor and does not break
    ''' inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent because it creates the controls,
        ' and an AddHandler placed before it would reference Nothing and throw. Each line adds one
        ' subscription, so a repeated line would run that handler twice per event.
        AddHandler Me.FormClosing, AddressOf ReportSelectionForm_FormClosing
        AddHandler Me.Load, AddressOf ReportSelectionForm_Load
        AddHandler CmdChonTkDoanhthu.Click, AddressOf CmdChonTkDoanhthu_Click
        AddHandler CboMakh.KeyDown, AddressOf CboMakh_KeyDown
        AddHandler TxtNgayIn.KeyDown, AddressOf TxtNgayIn_KeyDown
        AddHandler TxtDenNgay.KeyDown, AddressOf TxtDenNgay_KeyDown
        AddHandler txt_thang.SelectedIndexChanged, AddressOf txt_thang_SelectedIndexChanged
        AddHandler txt_thang.KeyDown, AddressOf txt_thang_KeyDown
        AddHandler TxtTuNgay.KeyDown, AddressOf TxtTuNgay_KeyDown
        AddHandler CmdChonTkXuatkho.Click, AddressOf CmdChonTkXuatkho_Click
        AddHandler CmdHelp.Click, AddressOf CmdHelp_Click
        AddHandler CmdListMakh.Click, AddressOf CmdListMakh_Click
        AddHandler CmdListMaKho.Click, AddressOf CmdListMaKho_Click
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler CmdOk.Click, AddressOf CmdOk_Click
        AddHandler Prg.Enter, AddressOf Prg_Enter
        AddHandler CheckAllMaKho.CheckedChanged, AddressOf CheckAllMaKho_CheckedChanged
        AddHandler Check_all_MaKh.CheckedChanged, AddressOf Check_all_MaKh_CheckedChanged
        AddHandler CmdGetAllTkhh.Click, AddressOf CmdGetAllTkhh_Click
        AddHandler CmdGetAllTkdt.Click, AddressOf CmdGetAllTkdt_Click
    End Sub

End Class
