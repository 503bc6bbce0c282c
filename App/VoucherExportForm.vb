' Exports a chosen period's revenue to an Excel workbook, with one row per voucher number and its
' customer name. Picking a month fills the date range and, if it is blank, the print date. The run
' button validates the period with BookPeriod, builds the grouped data with RevGroup, and hands it
' to RevExcel with a title in the chosen language.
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
        ' The language option follows the global gNgonNgu: index 0 only for "VI-TNAM", and any
        ' other code selects 1.
        If gNgonNgu = "VI-TNAM" Then
            LanguageOption.EditValue = 0
        Else
            LanguageOption.EditValue = 1
        End If
        MonthCombo.Text = ""

        CurrencyOption.EditValue = 0

    End Sub

    Private Sub MonthCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthCombo.SelectedIndexChanged
        AccSetMonth(MonthCombo, FromDateEdit, ToDateEdit)
        ' Only a blank print date is defaulted to today; a date already typed is kept.
        If PrintDateEdit.Text = "" Then PrintDateEdit.Text = AccDateText(Today)
    End Sub

    ''' <summary>The revenue of the period to Excel, a row per voucher with its customer, in VND or foreign currency, titled in the language chosen.</summary>
    Private Sub RunButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RunButton.Click
        ' BookPeriod reads the three date editors into the form fields Ngay_ct1, Ngay_ct2 and
        ' Ngay_ct; when it returns False the export stops before any query.
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, Ngay_ct1, Ngay_ct2, Ngay_ct) Then Return
        ' The currency flag is True only when CurrencyOption's second entry (index 1) is selected;
        ' "s.so_ct" and "k.ten_kh" are passed as the voucher and customer columns, and the empty
        ' list carries no extra query arguments.
        Dim t = RevGroup(Ngay_ct1, Ngay_ct2, "", "s.so_ct", "k.ten_kh", "", New List(Of Object), CurrencyOption.SelectedIndex = 1)
        TenFile = "doanh_thu_theo_chung_tu"
        ' For example, with language index 1 the title is "REVENUE BY VOUCHER", then both period
        ' dates formatted by AccDateText and joined by " - ".
        RevExcel(Exxcel_Dulieu, t, TenFile, BookText("DOANH THU THEO CHỨNG TỪ", "REVENUE BY VOUCHER", CInt(LanguageOption.EditValue)) & " " & AccDateText(Ngay_ct1) & " - " & AccDateText(Ngay_ct2))
        ProgressBar.Position = ProgressBar.Properties.Maximum
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CancelButton.Click
        Close()
    End Sub
End Class
