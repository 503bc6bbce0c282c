Imports System.Windows.Forms.DataGridViewComboBoxColumn
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports System.Math
Imports DevExpress.XtraPrinting


Public NotInheritable Class VoucherExportForm

    Dim mConnect As SqlConnection
    Dim myCommand As SqlCommand
    Dim Tu_Ngay As String
    Dim Den_Ngay As String
    Dim Ma_Thue As String
    Dim Ma_Dvcs As String
    Dim Ngon_Ngu As String
    Dim Loai_Ngay As String
    Dim Xuat_Dl As String
    Dim Ma_Dvcs_Nsd As String
    Dim Nam_lamviec As String
    Dim TenFile As String
    Dim Ma_Dvcs_Giao As String
    Dim Ma_Dvcs_Nhan As String
    Dim Ngay_ct As Date
    Dim Ngay_ct1 As Date
    Dim Ngay_ct2 As Date
    Dim so_id_bd As Long
    Dim Exxcel_Dulieu As Microsoft.Office.Interop.Excel.Application
    Dim exBook As Microsoft.Office.Interop.Excel.Workbook
    Dim Sh_Two As Microsoft.Office.Interop.Excel.Worksheet
    Dim Sh_One As Microsoft.Office.Interop.Excel.Worksheet

    Private Sub VoucherExportForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any gNgonNgu other than "VI-TNAM", including empty or unset, selects value 1, so the
        ' language option is always set here.
        If gNgonNgu = "VI-TNAM" Then
            LanguageOption.EditValue = 0
        Else
            LanguageOption.EditValue = 1
        End If
        ' The month box and the currency option are reset to these defaults each time the form
        ' loads.
        MonthCombo.Text = ""

        CurrencyOption.EditValue = 0

    End Sub
End Class
