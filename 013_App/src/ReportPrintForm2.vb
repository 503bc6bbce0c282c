Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Diagnostics.FileVersionInfo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports Infragistics.Win.UltraWinEditors
Imports DevExpress.XtraEditors

''' <summary>
''' Controls are declared in the designer partial; these fields hold state shared by this form's
''' code.
''' </summary>
Public NotInheritable Class ReportPrintForm2

    ''' <summary>
    ''' Starts as Nothing and must be assigned before any query runs.
    ''' </summary>
    Dim cnn As SqlClient.SqlConnection
    Dim cmd As New SqlClient.SqlCommand
    Dim strSQL As String
    Dim ma_kho As String
    Dim treeitex As String
    Dim MaLCT_So_Cai As String
    Dim MaITem_So_Cai As String
    Dim CnMenu As String
    Dim Ds_Ngoai_Te As String
    Dim msgSQL As String
    Dim tu_ngay As DateTime
    Dim den_ngay As DateTime
    Dim Excelapp As Excel.Application
    Dim Dol_Ty_Gia As Double
    Dim Dol_Gia_In_Hoadon As Double

End Class
