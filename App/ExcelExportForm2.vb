''' <summary>
''' Exports one year's revenue to Excel as a cross table: the OK click builds a query with one
''' summed column per month up to the chosen month plus a total, then passes the result through
''' RevTotal to RevExcel.
''' </summary>
Public NotInheritable Class ExcelExportForm2
#Region "---> [ KHAI BÁO BIẾN LẬP ]"
#End Region

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf ExcelExportForm2_Load
    End Sub

#Region "---> [ KHAI BÁO BIẾN LẬP ]"

#End Region

    Private Sub ExcelExportForm2_Load(ByVal sender As Object, ByVal e As EventArgs)
        Dim y = G.Von_bang_ngay.Year
        ' Six years, from four before the year of G.Von_bang_ngay through the one after it.
        YearComboBox.Items.AddRange(Enumerable.Range(y - 4, 6).Cast(Of Object)().ToArray())
        MonthComboBox.Items.AddRange(Enumerable.Range(1, 12).Cast(Of Object)().ToArray())
        YearComboBox.SelectedItem = y : MonthComboBox.SelectedIndex = 11 : FileTypeGroup.SelectedIndex = 0
    End Sub

    ''' <summary>The revenue of the year chosen up to the month chosen to Excel: a row per item (or customer), a column per month, their sum last.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        Dim y = CInt(YearComboBox.SelectedItem), m = MonthComboBox.SelectedIndex + 1, a As New List(Of Object)
        Dim byCustomer = FileTypeGroup.SelectedIndex = 1, key = If(byCustomer, "s.ma_kh", "s.ma_vt")
        ' With m = 3 this gives T01, T02 and T03, each ending in a comma so the total column Cong
        ' can follow directly.
        Dim months = String.Concat(Enumerable.Range(1, m).Select(Function(i) "SUM(CASE WHEN MONTH(s.ngay_ct) = " & i & " THEN s.so_tien ELSE 0 END) AS T" & i.ToString("00") & ", "))
        ' The range runs from 1 January to the last day of month m, and MAX picks a single name
        ' for each grouped code.
        Dim t = AccQuery("SELECT " & key & " AS Ma, MAX(" & If(byCustomer, "k.ten_kh", "v.Ten_vt") & ") AS Ten, " & months & "SUM(s.so_tien) AS Cong" &
                         RevFrom(New Date(y, 1, 1), New Date(y, m, 1).AddMonths(1).AddDays(-1), "", a) & " GROUP BY " & key & " ORDER BY " & key, a)
        RevExcel(Nothing, RevTotal(t, "Ten"), "doanh_thu_nam_" & y, "DOANH THU NĂM " & y & If(byCustomer, " THEO KHÁCH HÀNG", " THEO MẶT HÀNG"))
        ProgressBar.Value = ProgressBar.Maximum
    End Sub

    Private Sub Cmd_Thoat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_Thoat.Click
        Close()
    End Sub
End Class
