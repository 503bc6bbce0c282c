Imports System.Data.SqlClient

''' <summary>
''' NotInheritable here applies to the whole partial class, including the designer part.
''' </summary>
Public NotInheritable Class CustomerReportForm

#Region "Khai bao bien"
    Dim vConnect_Main As SqlConnection 'sqlConnection chinh cho toan bo chuong trinh
    Dim vSqlCommand_Main As SqlCommand
    Dim vma_form As String
    Dim vMa_nguyen_te As String
    Dim vMa_parameter As String
    Dim vNNA As String
    Dim vLoaiTienLV As String
    Dim vMatkNo As String
    Dim vMatkCo As String
    Dim vMadtpn As String
    Dim vMa_tiep_thi As String
    Dim vSo_hd As String
    Dim vMa_nhom As String
    Dim vMa_tk As String
    Dim vDs_tk As String
    Dim vThang As String
    Dim vMau_in As String
    Dim vTu_ngay As DateTime
    Dim vDen_ngay As DateTime
    Dim vNgay_ct As DateTime
    Dim vMa_thue As String
    Dim vSo_ct As String
    Dim vNhom As String
    Dim vNgayyyymmdd As String
    Dim vTyGia As String
    Dim vSQLStyle As String
    Dim vdtMau As SqlDataAdapter
    Dim vData_Table_Mau As DataTable
    Dim vSoDong As Integer
    Dim vSoCot As Integer
    Dim vStt As Integer
    Dim appEx As Microsoft.Office.Interop.Excel.Application
#End Region

    ''' <summary>
    ''' The debugger treats this constructor as non-user code, so stepping skips it.
    ''' </summary>
    <DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Attach only after InitializeComponent, which creates these controls; before it the
        ' fields are Nothing and AddHandler throws. Do not also add Handles clauses to these
        ' methods, or each event runs its handler twice.
        AddHandler Me.FormClosing, AddressOf CustomerReportForm_FormClosing
        AddHandler Me.KeyDown, AddressOf CustomerReportForm_KeyDown
        AddHandler Me.Load, AddressOf CustomerReportForm_Load
        AddHandler InterestByAccountCheck.CheckedChanged, AddressOf InterestByAccountCheck_CheckedChanged
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler CustomerCodeLookup.KeyDown, AddressOf CustomerCodeLookup_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler LoadAllComboButton.Click, AddressOf LoadAllComboButton_Click
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
    End Sub

End Class
