Imports System.ComponentModel
Imports ADODB
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public NotInheritable Class WarehouseStockExportForm
    Private sqlConn As SqlConnection
    Private sqlCommand As SqlCommand
    Private excelApp As Excel.Application
    Private Workbook As Excel.Workbook

    Private m_v_madt As String
    Private m_v_tk As String
    Private m_v_dmuc As String
    Private m_v_kyhieu_hoadon As String
    Private m_v_ma_kh As String
    Private m_v_ma_kho As String
    Private m_date_tu_ngay As Date
    Private m_date_den_ngay As Date
    Private m_Date_ngay_in As Date
    Private Mkhd As String
    Private m_str_thang As String
    Private m_str_tu_ngay As String
    Private m_str_den_ngay As String

    Private m_str_kyhieu_hoadon_xuatkho As String
    Private m_str_dmuc_xuatkho As String
    Private m_str_ma_ct As String
    Private parm_ma_tt As String
    Private parm_ngay_ct As String
    Private parm_ma_kh As String
    Private parm_ma_kho As String

    Private parm_tu_ngay As String
    Private parm_den_ngay As String

    Private m_int_cout_ma_khd As Int32

    Private m_str_list_chontkxk As String
    Private m_str_list_chontkktdm As String

    Private m_str_list_madtpn As String

    Private m_Listmadtpn As List(Of String)
    Private m_Listmakho As List(Of String)
    Private m_str_list_dtpn As String

    ''' <summary>
    ''' The lists and the empty string are set before InitializeComponent and before any handler is
    ''' attached, so no event handler in this form can see them as Nothing.
    ''' </summary>
    Public Sub New()
        m_Listmadtpn = New List(Of String)
        m_Listmakho = New List(Of String)

        m_str_list_dtpn = String.Empty

        ' This call is required by the designer.
        InitializeComponent()

        ' Handlers are attached only after InitializeComponent because the control fields are
        ' Nothing until then, and AddHandler on them would throw a NullReferenceException. Load is
        ' wired here in the constructor so it is in place before the form is first shown.
        AddHandler FormClosing, AddressOf WarehouseStockExportForm_FormClosing
        AddHandler Load, AddressOf WarehouseStockExportForm_Load
        AddHandler CboMakh.KeyDown, AddressOf CboMakh_KeyDown
        AddHandler TxtNgayIn.KeyDown, AddressOf TxtNgayIn_KeyDown
        AddHandler TxtDenNgay.KeyDown, AddressOf TxtDenNgay_KeyDown
        AddHandler TxtThang.SelectedIndexChanged, AddressOf TxtThang_SelectedIndexChanged
        AddHandler TxtThang.KeyDown, AddressOf TxtThang_KeyDown
        AddHandler TxtTuNgay.KeyDown, AddressOf TxtTuNgay_KeyDown
        AddHandler CmdChonTkXuatkho.Click, AddressOf CmdChonTkXuatkho_Click
        AddHandler CmdListMakh.Click, AddressOf CmdListMakh_Click
        AddHandler CmdListMaKho.Click, AddressOf CmdListMaKho_Click
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler CmdOk.Click, AddressOf CmdOk_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler CheckAllMaKho.CheckedChanged, AddressOf CheckAllMaKho_CheckedChanged
        AddHandler CheckAllMaKh.CheckedChanged, AddressOf CheckAllMaKh_CheckedChanged
        AddHandler CmdGetAllTkhh.Click, AddressOf CmdGetAllTkhh_Click
    End Sub

End Class
