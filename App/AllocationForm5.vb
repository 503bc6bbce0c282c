Partial Public NotInheritable Class AllocationForm5
    ''' <summary>
    ''' Dispose here releases only the designer component list, not this connection or command.
    ''' </summary>
    Private sqlCommand As SqlClient.SqlCommand
    Private sqlConnection As SqlClient.SqlConnection
    Private dataAdapter1 As SqlClient.SqlDataAdapter
    Private dataAdapter2 As SqlClient.SqlDataAdapter
    Private dataAdapter3 As SqlClient.SqlDataAdapter
    Private table1 As DataTable
    Private table2 As DataTable
    Private table3 As DataTable
    Private table4 As DataTable
    Private table5 As DataTable
    Private table6 As DataTable

    Private parameter1 As String
    Private parameter2 As String
    Private parameter3 As String
    Private parameter4 As String
    Private parameter5 As String
    Private parameter6 As String
    Private parameter7 As String
    Private parameter8 As String
    ''' <summary>
    ''' Until assigned, these dates hold DateTime.MinValue and intValue holds zero.
    ''' </summary>
    Private dateValue1 As DateTime
    Private dateValue2 As DateTime
    Private intValue As Integer

    Public Sub New()
        InitializeComponent()
    End Sub
    Private Sub AllocationForm5_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' When this changes the index, SelectedIndexChanged runs and fills the date range and
        ' period; for example, month 3 of G.Von_bang_ngay gives index 2.
        MonthComboBox.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthComboBox.SelectedIndexChanged
        AccSetMonth(MonthComboBox, FromDateTextBox, ToDateTextBox)
        ' The year always comes from G.Von_bang_ngay, not from the chosen month, so index 2 gives
        ' "03/" followed by that year.
        PeriodTextBox.Text = (MonthComboBox.SelectedIndex + 1).ToString("00") & "/" & G.Von_bang_ngay.Year
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    Private Sub HelpButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HelpButton.Click
        MsgBox("Chọn kỳ, nhóm tài khoản cần phân bổ và cách phân bổ của từng tài khoản, rồi bấm Thực hiện: chứng từ phân bổ cũ của kỳ được xoá và lập lại.", MsgBoxStyle.Information)
    End Sub

    ''' <summary>Allocates the accounts of the group chosen (621, 622 and 627; 621 alone; 622 and 627) as their option groups say; the others are left.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        ' The chosen group index stays in this field after the click.
        intValue = RadioGroup1.SelectedIndex
        ' The modes go in the order 621, 622, 627, each taken from that account's own option
        ' group.
        Dim modes = {Allocation621Group.SelectedIndex, Allocation622Group.SelectedIndex, Allocation627Group.SelectedIndex}
        ' A mode of 2 leaves the account out. In single-line If syntax, both statements after the
        ' colon depend on the condition, so group 1 (621 alone) leaves out 622 and 627.
        If intValue = 1 Then modes(1) = 2 : modes(2) = 2
        If intValue = 2 Then modes(0) = 2
        ' The account list is passed only when the checkbox is ticked; otherwise Nothing goes in.
        ' Whatever PbRange returns becomes the label text.
        TaskNameLabel.Text = PbRange(FromDateTextBox, ToDateTextBox, modes, True, ProgressBar, If(CostPoolByAccountCheck.Checked, PbAccounts, Nothing))
    End Sub
End Class
