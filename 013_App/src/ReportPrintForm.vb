Public NotInheritable Class ReportPrintForm


    Private Conn As System.Data.SqlClient.SqlConnection
    Private Cmd As System.Data.SqlClient.SqlCommand
    Private tungay As String
    Private denngay As String
    Private thang As String
    Private nam_ns As String
    Private XauNoiMa As String
    Private duoc_sdbh As String
    Private check_XuLy_KhongBuTru As Boolean
    Private NgayCT As Date
    Private Tu_Ngay_CTu_No As Date
    Private Den_Ngay_CTU_No As Date
    Private ma_dvcq As String
    Private ma_dvqhns As String
    Private ma_dvsdns As String
    Private Lan As String
    Private Table_Donvi As DataTable
    Private Nguon_lua_chon As String
    Private MIdx As Integer

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor and its handler wiring, so
    ''' breakpoints belong in the handlers.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
        ' Each event is attached once per form instance; adding a Handles clause for the same
        ' event would run that handler twice.
        AddHandler FormClosed, AddressOf ReportPrintForm_FormClosed
        AddHandler Load, AddressOf ReportPrintForm_Load
        AddHandler TxtNgayIn.KeyDown, AddressOf TxtNgayIn_KeyDown
        AddHandler TxtDenNgay.KeyDown, AddressOf TxtDenNgay_KeyDown
        AddHandler TxtThang.KeyDown, AddressOf TxtThang_KeyDown
        AddHandler TxtThang.SelectedIndexChanged, AddressOf TxtThang_SelectedIndexChanged
        AddHandler TxtTuNgay.KeyDown, AddressOf TxtTuNgay_KeyDown
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler CmdIn.Click, AddressOf CmdIn_Click
    End Sub


End Class
