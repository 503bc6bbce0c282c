Public NotInheritable Class ReportPrintForm6
    Public Sub New()
        InitializeComponent()
        ' These handlers are attached only after InitializeComponent, because that call creates
        ' the controls, and attaching a handler to a control that is still Nothing throws.
        AddHandler Me.FormClosed, AddressOf ReportPrintForm6_FormClosed
        AddHandler Me.KeyDown, AddressOf ReportPrintForm6_KeyDown
        AddHandler Me.Load, AddressOf ReportPrintForm6_Load
        AddHandler ButtonExit.Click, AddressOf ButtonExit_Click
        AddHandler ButtonPrint.Click, AddressOf ButtonPrint_Click
        AddHandler ComboMonth.SelectionChanged, AddressOf ComboMonth_SelectionChanged
        AddHandler ComboDealer.KeyDown, AddressOf ComboDealer_KeyDown
        AddHandler ComboContract.KeyDown, AddressOf ComboContract_KeyDown
        AddHandler ProgressBar.ValueChanged, AddressOf ProgressBar_ValueChanged
        AddHandler OptionSetMultiple.ValueChanged, AddressOf OptionSetMultiple_ValueChanged
    End Sub


#Region "Khai Bao bien private"
    Private ConNhap As ADODB.Connection
    Private SQL, Ngon_ngu, Main_Language, ReportDate, Madvcs, Madvqlcp, Sqlthang, MaNgoaiTe As String
    Private Sqlngay As String
    Private Thang_an_dinh, Thang_an_dinh_Den, Tu_Thang As String
    Private Rd_Kq As ADODB.Recordset
    Private Rd As ADODB.Recordset
    Private So_Luong_Dong_Max As Long
    Private Tyle_Pb As Double
    Private So_Cot_Bdsl, Phan_tram_km, Phan_tram_Kmb, Bdsl_Km, SL_Km, So_Tien, Ty_Gia As Double
    Private Tungay, DenNgay, NgayInPhieu As Date
    ''' <summary>
    ''' VB array sizes are upper bounds, so this holds 17 names (indices 0 to 16), while
    ''' lstFieldText holds 20 (0 to 19).
    ''' </summary>
    Private LstFieldName(16) As String
    Private lstFieldText(19) As String
    Private Ma_Ngoai_Te, Tk_Co_Tra_Truoc As String
#End Region
#Region "Khai bao  cac bien : neu dung sw.ChosseReport(ReportDate,Madvcs,'class truyen',frmbaocao,dt_sub,LstFieldName,lstFieldText)"
    Dim MaXn As String
    Dim Ma_Dt, So_Hop_Dong, Ma_Tk As String
    Dim Myvalue As DialogResult
#End Region
    Private xlApp As Microsoft.Office.Interop.Excel.Application

End Class
