' Exports or lists item revenue for a period picked by month and stage. Both item lookups share
' one handler that shows the chosen item's name. Period turns the month and stage into start and
' end dates. The print and list buttons use those dates with the same revenue queries.
Imports System
Imports ADODB
Imports System.Data.SqlClient

Public NotInheritable Class ExcelExportForm

#Region " Khai Bao Bien "

    Dim Cnn As SqlClient.SqlConnection
    Dim Cmm As SqlClient.SqlCommand

    Dim xls As Microsoft.Office.Interop.Excel.Application
    Dim exb As Microsoft.Office.Interop.Excel.Workbook
    Dim exs As Microsoft.Office.Interop.Excel.Worksheet

    Dim s_Ma_ct As String
    Dim loai_ct_kho As String
    Dim loai_mau As String
    Dim s_view_ChungTu As String
    Dim s_view_ct_mat_hang As String
    Dim Ma_Ct_View As String
    Dim s_sql As String
    Dim ma_loai_ct_huy As String
    Dim Ma_Ctct_View As String
    Dim loai_chiTiet As String
    Dim s_MH_Ma As String
    Dim s_MH_ten As String

#End Region


    Private Sub ExcelExportForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        AccFill(CategoryLookUp, RevItems) : AccFill(CboMatp_Goc, RevItems)
        ' Stage index 0 makes Period start at the first of the chosen month.
        MonthComboBox.SelectedIndex = G.Von_bang_ngay.Month - 1 : TemplateRadioGroup.SelectedIndex = 0 : StageComboBox.SelectedIndex = 0
    End Sub

    Private Sub CategoryLookUp_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CategoryLookUp.EditValueChanged, CboMatp_Goc.EditValueChanged
        ' The sender decides which name box gets the looked-up name, so both lookups can share
        ' this handler.
        Dim box = If(sender Is CategoryLookUp, NameTextBox, OriginalNameTextBox)
        box.Text = VcText("SELECT Ten_vt FROM dmvt WHERE Ma_vt = @p0", AccValue(sender))
    End Sub

    ''' <summary>The month, the quarter or the year up to the month's end, as the stage chosen says.</summary>
    Private Function Period(ByRef d1 As Date) As Date
        Dim m = MonthComboBox.SelectedIndex + 1, y = G.Von_bang_ngay.Year
        ' The stage picks the start month from the array: index 0 gives the month, 1 its quarter's
        ' first month, 2 January. For m = 5 these are May, April and January. A negative index,
        ' when nothing is selected, counts as 0.
        d1 = New Date(y, {m, (m - 1) \ 3 * 3 + 1, 1}(Math.Max(StageComboBox.SelectedIndex, 0)), 1)
        ' The end is the month's last day: for m = 5, June 1 minus one day gives May 31.
        Return New Date(y, m, 1).AddMonths(1).AddDays(-1)
    End Function

    ''' <summary>The revenue of the period to Excel, line by line or by customer, of the item chosen (and of its original item when merged), of every item when none is.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintButton.Click
        ' Empty values are dropped, so ticking merge with no original item adds nothing to the
        ' filter.
        Dim d1 As Date, d2 = Period(d1), a As New List(Of Object), items = {AccValue(CategoryLookUp), If(MergeCheckBox.Checked, AccValue(CboMatp_Goc), "")}.Where(Function(x) x <> "").ToList()
        ' Each item is passed as a parameter collected in a. With no items there is no filter, so
        ' every item is reported.
        Dim w = If(items.Count = 0, "", " AND s.ma_vt IN (" & String.Join(", ", items.Select(Function(x) AccArg(a, x))) & ")")
        ' Template index 1 groups by customer; any other index lists each line.
        Dim t = If(TemplateRadioGroup.SelectedIndex = 1, RevGroup(d1, d2, "", "s.ma_kh", "k.ten_kh", w, a), RevLines(d1, d2, "", w, a))
        RevExcel(xls, t, "doanh_thu_excel", "DOANH THU TỪ " & AccDateText(d1) & " ĐẾN " & AccDateText(d2) & If(items.Count = 0, "", " - " & String.Join(", ", items)))
        ProgressBar.Position = ProgressBar.Properties.Maximum
    End Sub

    ''' <summary>The period's revenue item by item, as a report to choose from.</summary>
    Private Sub ListButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListButton.Click
        Dim d1 As Date, d2 = Period(d1)
        BookShow("DOANH THU THEO MẶT HÀNG", AccPeriod(d1, d2, Today), RevGroup(d1, d2, "", "s.ma_vt", "v.Ten_vt", "", New List(Of Object)), RevColumns("Mặt hàng"), False)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub
End Class
