' Exports revenue for a range of months in the working year to Excel. Load fills the account list
' from the RevAccounts query and sets the defaults. OK turns the months into dates and builds a
' table with RevLines (lines) or RevGroup (sums by MONTH(s.ngay_ct)). It passes the table to
' RevExcel and puts the result in txt_PP_TINH_GT.
Imports System.Data.SqlClient

Public NotInheritable Class MonthRangeExportForm

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub MonthRangeExportForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        AccountEdit.Properties.Items.AddRange(AccQuery(RevAccounts, {}).Rows.Cast(Of DataRow)().Select(Function(r) r(0)).ToArray())
        AccountEdit.Text = "511"
        FromMonthEdit.SelectedIndex = 0 : ToMonthEdit.SelectedIndex = G.Von_bang_ngay.Month - 1 : DetailOption.SelectedIndex = 0
    End Sub

    ''' <summary>The revenue from the first month to the last of the working year to Excel: its sums month by month, or its lines.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        Dim m1 = FromMonthEdit.SelectedIndex + 1, m2 = ToMonthEdit.SelectedIndex + 1
        ' An unselected From box gives m1 = 0, which m1 < 1 catches.
        If m1 < 1 OrElse m2 < m1 Then MsgBox("Tháng đầu phải trước tháng cuối.", MsgBoxStyle.Exclamation) : Return
        ' d2 is the last day of month m2: for m2 = 2, the first of March less one day gives 28 or
        ' 29 February.
        Dim d1 = New Date(G.Von_bang_ngay.Year, m1, 1), d2 = New Date(G.Von_bang_ngay.Year, m2, 1).AddMonths(1).AddDays(-1), a As New List(Of Object)
        Dim t = If(DetailOption.SelectedIndex = 1, RevLines(d1, d2, AccountEdit.Text, "", a), RevGroup(d1, d2, AccountEdit.Text, "MONTH(s.ngay_ct)", "MONTH(s.ngay_ct)", "", a))
        txt_PP_TINH_GT.Text = RevExcel(Nothing, t, "doanh_thu_theo_thang", "DOANH THU TỪ THÁNG " & m1 & " ĐẾN THÁNG " & m2 & "/" & d1.Year)
        ProgressBar.Position = ProgressBar.Properties.Maximum
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub
End Class
