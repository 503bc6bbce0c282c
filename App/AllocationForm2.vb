''' <summary>
''' A month-picking form that hands the chosen month, the 621/622/627 option groups and the
''' processing choices to PbMonths, which does the allocation and advances ProgressBar. The
''' constructor wires the buttons and the progress bar and preselects the month from
''' G.Von_bang_ngay.
''' </summary>
Public NotInheritable Class AllocationForm2
    Dim SQLDB As SqlClient.SqlCommand
    Dim SQLDT As SqlClient.SqlConnection
    Dim Adapter As SqlClient.SqlDataAdapter
    Dim Tables As DataTable
    Dim Flag As Boolean
    Dim StrValue1 As String
    Dim StrValue2 As String
    Dim StrValue3 As String
    Dim StrValue4 As String
    Dim StrValue5 As String
    Public Sub New()
        InitializeComponent()
        AddHandler ProgressBar.EditValueChanged, AddressOf ProgressBar_EditValueChanged
        AddHandler BtnExit.Click, AddressOf CmdThoat_Click
        AddHandler BtnProcess.Click, AddressOf Cmd_Xuly_Click
        ' Subtracting one turns the 1–12 month into a zero-based list index, so March selects item
        ' 2.
        CboMonth.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    Private Sub ProgressBar_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Repaints as soon as the value changes, so each step of progress shows without waiting
        ' for the next normal paint.
        ProgressBar.Refresh()
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Allocates 621, 622 and 627 of the month chosen to the costing objects, each as its option group says.</summary>
    Private Sub Cmd_Xuly_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' PbAccounts is passed only when grouping by account is checked; otherwise PbMonths
        ' receives Nothing.
        PbMonths(CboMonth, False, {OptAllocation621, OptAllocation622, OptAllocation627}, Opt_Xoa_Madtgt.Checked, ProgressBar, If(ChkGroupByAccount.Checked, PbAccounts, Nothing), ChkQuantityAndRate.Checked)
    End Sub
End Class

