''' <summary>
''' Runs the processing of one stage for a chosen month. It uses the same load and month logic as
''' the allocation form, which fills the date boxes from G.Von_bang_ngay's month. OK passes PbRange
''' a fixed choice of options instead of user selections, and shows any result in the window title.
''' </summary>
Public NotInheritable Class PeriodProcessForm2
    Private db As SqlClient.SqlConnection
    Private cmd As SqlClient.SqlCommand
    Private dt As Data.DataTable
    Private dbnamekt As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf PeriodProcessForm2_Load
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
    End Sub

    Private Sub PeriodProcessForm2_Load(ByVal sender As Object, ByVal e As EventArgs)
        MonthCombo.SelectedIndex = G.Von_bang_ngay.Month - 1
        StageText.Text = "1"
    End Sub

    Private Sub MonthCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthCombo, FromDateText, ToDateText)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        OkButton.Focus()
    End Sub

    ''' <summary>Processes the stage's dates: 621 carried per costing object, 622 and 627 allocated by 621, in place of the dates' earlier allocation.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Fixed indexes in 621, 622, 627 order: 0 for 621 and 1 for both 622 and 627. No account
        ' list is passed.
        Dim s = PbRange(FromDateText, ToDateText, {0, 1, 1}, True, ProgressBar)
        ' An empty result leaves the title unchanged. With stage "1" and result s, the title
        ' becomes "Giai đoạn 1: " followed by s.
        If s <> "" Then Text = "Giai đoạn " & StageText.Text & ": " & s
    End Sub
End Class
