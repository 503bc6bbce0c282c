Imports System.Windows.Forms.DataGridViewComboBoxColumn
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports System.Math
Imports DevExpress.XtraPrinting

Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

Public NotInheritable Class VoucherPrintForm4

    Dim mConnect As SqlConnection
    Dim myCommand As SqlCommand

    Private Sub VoucherPrintForm4_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only "VI-TNAM" and "II-LAOS" set the language; any other gNgonNgu, including empty,
        ' leaves it as the designer set it.
        If gNgonNgu = "VI-TNAM" Then
            LanguageOption.EditValue = 0
        ElseIf gNgonNgu = "II-LAOS" Then
            LanguageOption.EditValue = 1
        End If
        ' The month box starts blank on every load.
        MonthCombo.Text = ""
        CurrencyOption.EditValue = 0
        ColorOption.EditValue = 0
        LandscapeOption.EditValue = 0
    End Sub
End Class
