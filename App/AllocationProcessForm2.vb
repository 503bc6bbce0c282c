' Form that shows the working month, then on request runs PbRun over that whole month, passing
' ProgressBar, and shows the number it returns in a label.
Partial Public NotInheritable Class AllocationProcessForm2
    Private sqlConnection As SqlClient.SqlConnection
    Private sqlCommand As SqlClient.SqlCommand

    Public Sub New()
        InitializeComponent()
    End Sub
    Private Sub AllocationProcessForm2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The month appears as MM/yyyy, so it always has a two-digit month and a four-digit year.
        MonthLabel.Text = "Tháng " & G.Von_bang_ngay.ToString("MM/yyyy")
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    ''' <summary>Allocates the working month again by itself: 621 carried per costing object, 622 and 627 allocated by 621.</summary>
    Private Sub ProcessButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ProcessButton.Click
        ' This builds day 1 of the working month; the call below adds a month and subtracts a day
        ' to get its last day, so any day in a leap-year February gives the 1st through the 29th.
        Dim d1 As New Date(G.Von_bang_ngay.Year, G.Von_bang_ngay.Month, 1)
        LabelControl5.Text = "Đã phân bổ: " & PbRun(d1, d1.AddMonths(1).AddDays(-1), {0, 1, 1}, True, ProgressBar) & " dòng"
    End Sub
End Class
