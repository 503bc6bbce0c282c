Imports System
Imports System.Data.SqlClient
Imports DevExpress
Imports DevExpress.XtraEditors
Imports Microsoft.Office.Interop

Public Class VoucherPrintForm
    Dim Cnn As SqlConnection
    ''' <summary>
    ''' Created along with the form, unlike Cnn, which stays Nothing until assigned.
    ''' </summary>
    Dim cmd As New SqlCommand
    Dim Ngay_Ky_Bao_Cao As String
    Dim From_Date As String
    Dim To_Date As String
    Dim m_Thang As String
    Dim M_Ma_Phong_Ban As String
    Dim m_Ma_Ket_Qua As String
    Dim m_Ma_Tai_Khoan As String
    Dim m_Ma_Lctg As String
    Dim m_Group_ID As String

    Private Sub VoucherPrintForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        AccFill(CategoryLookUp, SqlAccounts)
        TemplateRadioGroup.SelectedIndex = 0 : PrintDescriptionCheck.Checked = True
        ' The index is zero-based while Month runs 1 to 12, so a March date selects index 2; a
        ' change of index runs MonthComboBox_SelectedIndexChanged, which fills the two date edits.
        MonthComboBox.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthComboBox.SelectedIndexChanged
        AccSetMonth(MonthComboBox, txt_tu_ngay, ToDateEdit)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    ''' <summary>Print: the account's lines of the period (of the vouchers whose number starts as given) with the running balance, as a report or into a workbook.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintButton.Click
        Dim d1, d2, dp As Date, xl As Excel.Application = Nothing
        ' When BookPeriod returns False, nothing is printed; otherwise d1 and d2 bound the ledger
        ' query and dp goes into the period text and the report date.
        If Not BookPeriod(txt_tu_ngay, ToDateEdit, Nothing, d1, d2, dp) Then Return
        m_Ma_Tai_Khoan = AccValue(CategoryLookUp)
        ' The account read from the lookup must pass BookAccount before any query is built.
        If Not BookAccount(m_Ma_Tai_Khoan) Then Return
        From_Date = txt_tu_ngay.Text : To_Date = ToDateEdit.Text : Ngay_Ky_Bao_Cao = AccDateText(dp)
        Dim a As New List(Of Object), w = AccCondition("s.Tk", m_Ma_Tai_Khoan, "", False, True, a)
        ' The trimmed number gets a trailing % and goes through AccArg into the same list a as the
        ' account condition, so "PC01" keeps vouchers such as "PC0123".
        If VoucherNumberEdit.Text.Trim() <> "" Then w &= " AND s.so_ct LIKE " & AccArg(a, VoucherNumberEdit.Text.Trim() & "%")
        Dim t = AccLedger(d1, d2, w, a, False, False)
        ' Only index 1 sends the table to a workbook; any other index prints the report.
        If TemplateRadioGroup.SelectedIndex = 1 Then
            AccExcel(xl, t, "So_han_muc_tu_chi")
        Else
            ' When the box is unchecked, an empty name takes the description column's place.
            AccReport("SỔ QUẢN LÝ HẠN MỨC TỰ CHI " & m_Ma_Tai_Khoan, AccPeriod(d1, d2, dp), t, BookColumns(LedgerColumns, 0, "ngay_ct", "so_ct", If(PrintDescriptionCheck.Checked, "dien_giai", ""), "Tk_du", "Ps_no", "Ps_co", "Du"))
        End If
    End Sub
End Class
