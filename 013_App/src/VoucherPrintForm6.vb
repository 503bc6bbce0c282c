Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms
Partial Public Class VoucherPrintForm6
    Dim mConnectionP As SqlConnection
    Dim mcommandp As SqlCommand
    ''' <summary>
    ''' Both dates hold Date.MinValue until assigned, so reading them before a range is chosen gives
    ''' that value rather than Nothing.
    ''' </summary>
    Dim m_tu_ngay As Date
    Dim m_den_ngay As Date
    Dim KK As Date
    Dim sKy_Tu_So_Du As String
    Dim sSQL As String
    Dim sSQL_1 As String
    Dim sSQL_2 As String
    Dim sTable_Kh_Lap_Chung As String
    Dim sTable_Kh_cn_Lap_Chung As String
    Dim sTable_Kh_Th As String
    Dim sDieu_Kien_Tao_Table_Dien_Giai As String
    Dim sTable_Dien_Giai As String
    Dim sTable_Tai_Khoan_Tinh_Doanh_Thu As String
    Dim sTable_Tai_Khoan_Khong_Tinh_Doan_Thu As String
    Dim sDK_Tao_Tau_Khoan_Tinh_Doanh_Thu As String
    Dim sDK_Tao_Tau_Khoan_Khong_Tinh_Doanh_Thu As String
    Dim mGop As Integer
    Dim mThang As Integer

    Public Sub New()
        InitializeComponent()
        ' These come after InitializeComponent, which creates the controls; before it they are
        ' Nothing and AddHandler would throw. Each handler attaches once here, and a second
        ' attachment would run it twice.
        AddHandler Me.Load, AddressOf VoucherPrintForm6_Load
        AddHandler Me.FormClosed, AddressOf VoucherPrintForm6_FormClosed
        AddHandler PrintDateInput.KeyDown, AddressOf PrintDateInput_KeyDown
        AddHandler ToDateInput.KeyDown, AddressOf ToDateInput_KeyDown
        AddHandler MonthCombo.SelectedValueChanged, AddressOf MonthCombo_SelectedValueChanged
        AddHandler FromDateInput.KeyDown, AddressOf FromDateInput_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
    End Sub

End Class
