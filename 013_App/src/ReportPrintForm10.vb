Imports Microsoft.Office.Interop
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.GridLookUpEdit
Imports DevExpress.XtraEditors
''' <summary>
''' The designer half of this partial class supplies the XtraForm base and the controls, so both
''' files must keep the same class name in namespace App.
''' </summary>
Public NotInheritable Class ReportPrintForm10

    Private cnnReport As SqlConnection
    Private cmmReport As SqlCommand
    Private tk_Thu As String
    Private tk_chi As String
    Private tk_no As String
    Private tk_co As String
    Private dt_no As String
    Private dt_co As String
    Private ma_nl As String
    Private ma_tp As String
    Private ValNgayIn As Date
    Private ValNgayCT1 As Date
    Private ValNgayCT2 As Date
    Private xlApp As Excel.Application
    Private temp_tk_thu As String
    Private temp_tk_chi As String
    Private temp_bu As String
    Private temp_tp As String


    Private s_ma_dvcs As String
    Private s_ma_tp As String
    Private s_user_id As String
    Private s_tu_ngay As String
    Private s_den_ngay As String
    Private s_so_the_tk As String
    Private s_ten_dvcs As String
    Private s_so_ct As String

    Private iC As Integer

    Private str_TKNoTp As String
    Private str_TKCoTp As String
    Private str_DTNoTp As String
    Private str_DTCoTp As String
    Private str_TKNoNL As String
    Private str_TKCoNL As String
    Private str_DTNoNL As String
    Private str_DTCoNL As String
    Private s_sql As String
    Private s_tieu_de As String
    Private s_file_mau As String

    ''' <summary>
    ''' InitializeComponent must run first here, because it creates the controls declared in the
    ''' designer file, and they stay Nothing until it does.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
