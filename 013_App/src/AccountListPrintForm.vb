Imports System.String
Imports System
Imports System.Drawing.Printing
Imports System.Data.SqlTypes
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports Microsoft.VisualBasic

Partial Public NotInheritable Class AccountListPrintForm

#Region " Khai bao bien "
    Dim xlapp As Microsoft.Office.Interop.Excel.Application
    Dim xlbook As Microsoft.Office.Interop.Excel.Workbook
    Dim exSheet As Microsoft.Office.Interop.Excel.Worksheet
    Dim dllSheet As Microsoft.Office.Interop.Excel.Worksheet
    Dim exSheet_Tpn As Microsoft.Office.Interop.Excel.Worksheet
    Dim exCon As SqlClient.SqlConnection
    Dim exCom As SqlClient.SqlCommand
    Dim sm_Makhoa As String
    Dim fileBCs As String
    Dim pv_Kytudau As String
    Dim pv_Kytucuoi As String
    Dim pv_Config As String
    Dim pv_Ngay As String
    Dim pv_Matk As String
    Dim pv_Matk_View As String
    Dim pv_ky_hieu As String
    Dim pv_List_Tk_In As String
    Dim pv_TongNhom As String
    Dim pv_in_theo As String
    Dim pv_Ky_In As String
    Dim Fdate As Date
    Dim Tdate As Date
    Dim Tu_Ngay As Date
    Dim v_Nam As Long
    Dim v_Thang As Long
    Dim v_Quy As Long
    Dim vMaNhomVT As Long

    Dim v_Loai_tien_goc As String
    Dim v_Loai_tien_quy_doi As String
    Dim v_Nam_goc As String
    Dim v_Nam_bo_doi As String

    Dim v_ma_nh_tk As String
    Dim File_In As String
    Dim v_Unc As String
    Dim v_madtpn As String
    Dim v_Thang_Quy As String
    Dim v_Loai_So_table As String
    Dim v_so_lan_in As Int32
    Dim v_ii As Int32
#End Region

    ''' <summary>
    ''' InitializeComponent must run before any AddHandler below, because the controls are Nothing
    ''' until it creates them and attaching to a Nothing control throws a NullReferenceException.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached here rather than through Handles clauses. Adding a Handles clause
        ' to any of these methods as well would subscribe it twice, so it would run twice per
        ' event.
        AddHandler Me.FormClosed, AddressOf AccountListPrintForm_FormClosed
        AddHandler Me.KeyDown, AddressOf AccountListPrintForm_KeyDown
        ' Load is attached in the constructor so it is in place before the form is first shown.
        AddHandler Me.Load, AddressOf AccountListPrintForm_Load
        AddHandler SymbolPrintCheck.CheckedChanged, AddressOf SymbolPrintCheck_CheckedChanged
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler AccountBalancePrintCheck.CheckedChanged, AddressOf AccountBalancePrintCheck_CheckedChanged
        AddHandler ChoosePrintAccountsButton.Click, AddressOf ChoosePrintAccountsButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
    End Sub

End Class
