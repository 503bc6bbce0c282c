Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Public Class AccountReportForm3

#Region "Khai bao bien"


    Dim Cnn As SqlConnection
    Dim Cmd As SqlCommand
    Dim TU_NGAY As Date
    Dim DEN_NGAY As Date
    Dim lv_ngay As Date
    Dim loai_tien_te As String
    Dim tygia As String
    Dim ms_dv As String
    Dim Nam As String
    Dim Loai_CT As String
    Dim ma_nt As String
    Dim ma_ct As String
    Dim giai_trinh As String
    Dim sql As String
    Dim sqltemp As String
    Dim thang_nam_dc1 As String
    Dim thang_nam_dc2 As String
    Dim ngay_ct_dc1 As String
    Dim ngay_ct_dc2 As String
    Dim HieuCty As String
    Dim ChieuNgang As Integer
    Dim ChieuDoc As Integer
    Dim Vitrituong_X As Integer
    Dim Vitrituong_Y As Integer
    Dim lv_dem As Integer
    Dim loaitien As String
    Dim heso As String
    Dim ms_nt As String
    Dim sotien As String
    Dim lv_tk_cu As String
    Dim lv_tk_moi As String
    Dim lv_sobut As String
    Dim ms_ct As String
#End Region

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' These lines must stay after InitializeComponent, which creates the controls. Attaching
        ' to txt_Madm or the buttons before then throws NullReferenceException. Each AddHandler
        ' wires its handler once per form instance.
        AddHandler Me.Load, AddressOf AccountReportForm3_Load
        AddHandler Me.FormClosing, AddressOf AccountReportForm3_FormClosing
        ' The form's own KeyDown sees keys typed into child controls only when KeyPreview is set.
        AddHandler Me.KeyDown, AddressOf AccountReportForm3_KeyDown
        AddHandler txt_Madm.KeyDown, AddressOf txt_Madm_KeyDown
        AddHandler Opt_Intheo_dstk.CheckedChanged, AddressOf Opt_Intheo_dstk_CheckedChanged
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler Cmd_In.Click, AddressOf Cmd_In_Click
        AddHandler Opt_IntatCatkHH.CheckedChanged, AddressOf Opt_IntatCatkHH_CheckedChanged
        AddHandler Cmd_Chon_tk_In.Click, AddressOf Cmd_Chon_tk_In_Click
        AddHandler txt_thang.SelectedIndexChanged, AddressOf txt_thang_SelectedIndexChanged
        AddHandler Prg.Enter, AddressOf Prg_Enter
    End Sub
End Class
