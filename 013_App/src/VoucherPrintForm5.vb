Imports System.Data.SqlClient
Public NotInheritable Class VoucherPrintForm5
    Dim cnctbl As SqlConnection
    Dim cmdctbl As SqlCommand
    Dim sSql As String
    Dim Ngon_ngu As String
    Dim Database_ct As String
    Dim Database_nh As String
    Dim Ngay_Dau_Ky As String
    Dim ma_dvcs As String
    Dim sTemp1 As String
    Dim sTemp2 As String
    Dim sTemp3 As String
    Dim sTemp4 As String
    Dim sTemp5 As String
    Dim sTemp6 As String
    Dim len_dvcs As Long

    Dim tl_thue_gtgt As Double
    Dim tl_cn_xien_pb As Double
    Dim tl_cn_xien_pb_th As Double
    Dim tl_if_tnkd_xien As Double
    Dim tl_if_tnkd_rot As Double
    Dim tl_if_tncn_xien As Double
    Dim tl_if_tncn_rot As Double
    Dim chiet_khau As Double
    Dim ti_gia_tien As Double
    Dim ti_gia_ngoai_te As Double
    Dim tl_bt_con_bt_gop As Double
    Dim dTemp As Double

    Dim tu_ngay As Date
    Dim den_ngay As Date
    Dim Ngay_bo As Date
    Dim Nam As String
    Dim Thang As String
    Dim sTemp7 As String
    Dim i_Tg As Microsoft.Office.Interop.Excel.Application

    Dim TK As String
    Dim doituongtaphop As String
    Dim i As Integer

    ''' <summary>
    ''' InitializeComponent has to run first. It creates the controls, and AddHandler on a control
    ''' that is still Nothing throws a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Events are wired here rather than with Handles clauses. Each AddHandler adds its own
        ' subscription, so also putting a Handles clause on one of these methods would make it run
        ' twice per event.
        AddHandler Me.FormClosed, AddressOf VoucherPrintForm5_FormClosed
        AddHandler Me.Load, AddressOf VoucherPrintForm5_Load
        AddHandler PrintDateEdit.KeyUp, AddressOf PrintDateEdit_KeyUp
        AddHandler ToDateEdit.KeyUp, AddressOf ToDateEdit_KeyUp
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler MonthComboBox.KeyUp, AddressOf MonthComboBox_KeyUp
        AddHandler FromDateEdit.KeyUp, AddressOf FromDateEdit_KeyUp
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler txt_Matk.KeyUp, AddressOf txt_Matk_KeyUp
        AddHandler PartnerCodeEdit.KeyUp, AddressOf PartnerCodeEdit_KeyUp
        AddHandler VoucherTypeEdit.KeyUp, AddressOf VoucherTypeEdit_KeyUp
    End Sub
End Class
