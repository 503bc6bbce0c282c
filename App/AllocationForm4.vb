''' <summary>
''' Lets the user pick a month, then runs the allocation of one stage over that month's dates.
''' Loading the form selects the month that G.Von_bang_ngay falls in and sets the stage to 1. Each
''' change of month refills the from/to date boxes through AccSetMonth. On OK, the date boxes, the
''' three option indexes, the progress bar and, optionally, PbAccounts go to PbRange, and its
''' returned text is shown in ProcessNameLabel.
''' </summary>
Public NotInheritable Class AllocationForm4
    Dim cmd As System.Data.SqlClient.SqlCommand
    Dim db As System.Data.SqlClient.SqlConnection
    Dim adp As System.Data.SqlClient.SqlDataAdapter
    Dim dt As DataTable, dt_Ex As DataTable, dt_Cp As DataTable, dt_ngqt As DataTable
    Dim dbNameKT, ServerName, Pws, User As String
    Dim BaoCao, Thang, TuNgay, DenNgay As String
    Dim TuNgay_NQT As DateTime, DenNgay_NQT As DateTime

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosed, AddressOf AllocationForm4_FormClosed
        AddHandler Me.Load, AddressOf AllocationForm4_Load
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
    End Sub

    Private Sub AllocationForm4_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' SelectedIndex is zero-based, so March gives index 2. The change from the unset index -1
        ' raises SelectedIndexChanged, which fills the date boxes before the user does anything.
        MonthCombo.SelectedIndex = G.Von_bang_ngay.Month - 1
        StageText.Text = "1"
    End Sub

    Private Sub AllocationForm4_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        ' The guard skips disposal when no connection has been assigned to db.
        If db IsNot Nothing Then db.Dispose()
    End Sub

    Private Sub MonthCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthCombo, FromDateText, ToDateText)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Focus that enters the progress bar is passed on to OK, so the bar never keeps it.
        OkButton.Focus()
    End Sub

    ''' <summary>Allocates 621, 622 and 627 of the stage's dates to the costing objects, each as its option group says.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The array keeps the order 621, 622, 627. When MergeByAccountOption is unchecked, Nothing
        ' is passed in place of PbAccounts. The label takes PbRange's result even when it is
        ' empty.
        ProcessNameLabel.Text = PbRange(FromDateText, ToDateText, {Allocation621Option.SelectedIndex, Allocation622Option.SelectedIndex, Allocation627Option.SelectedIndex}, True, ProgressBar, If(MergeByAccountOption.Checked, PbAccounts, Nothing))
    End Sub
End Class
