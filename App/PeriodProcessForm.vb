Imports System.Windows.Forms

Public NotInheritable Class PeriodProcessForm
    Dim Mycomd As SqlClient.SqlCommand
    Dim f_begin As Date
    Dim f_end As Date
    Dim sSQL As String
    Dim s_ID As String
    Dim s_Ngay As String
    Dim s_stt As String
    Dim s_userID As String
    Dim s_mact As String
    Dim du_no_dauky As Double
    Dim d_row2 As DataRow
    Dim cmb As SqlClient.SqlCommandBuilder
    Dim Objcnn As SqlClient.SqlConnection
    Dim oDT As DataTable
    Dim oDA As SqlClient.SqlDataAdapter
    Dim KQKD As DataTable
    Private i_i As Integer

    ''' <summary>
    ''' InitializeComponent must run first: it creates the controls, and AddHandler on a control
    ''' that is still Nothing throws.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' The form's own KeyDown fires only with KeyPreview set or when no child control has
        ' focus.
        AddHandler Me.KeyDown, AddressOf OnMonthComboKeyDown
        AddHandler Me.Load, AddressOf OnMonthComboChanged
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf OnMonthComboKeyDown
        AddHandler MonthCombo.KeyDown, AddressOf OnMonthComboChanged
        AddHandler ExitButton.Click, AddressOf OnExitButtonClick
        AddHandler ProcessButton.Click, AddressOf OnProcessButtonClick
        AddHandler ProgressBar.Enter, AddressOf OnToDateEditKeyDown
        AddHandler FromDateEdit.KeyDown, AddressOf OnFromDateEditKeyDown
        AddHandler ToDateEdit.KeyDown, AddressOf OnToDateEditKeyDown
    End Sub

    ''' <summary>Load: the months and the working month's dates; Enter on the month goes on.</summary>
    Private Sub OnMonthComboChanged(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf e Is KeyEventArgs Then AccEnterTab(CType(e, KeyEventArgs)) : Return
        MonthCombo.Properties.Items.AddRange(Enumerable.Range(1, 12).Select(Function(m) CObj(m.ToString("00"))).ToArray())
        CurrencyRadio.SelectedIndex = 0 : Account154Check.Checked = True
        AccInitPeriod(MonthCombo, FromDateEdit, ToDateEdit, New TextBox())
    End Sub

    ''' <summary>A month chosen sets the dates; Escape closes the form.</summary>
    Private Sub OnMonthComboKeyDown(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf e Is KeyEventArgs Then
            If CType(e, KeyEventArgs).KeyCode = Keys.Escape Then Close()
        Else
            AccSetMonth(MonthCombo, FromDateEdit, ToDateEdit)
        End If
    End Sub

    Private Sub OnFromDateEditKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub OnToDateEditKeyDown(ByVal sender As Object, ByVal e As EventArgs)
        If TypeOf e IsNot KeyEventArgs OrElse CType(e, KeyEventArgs).KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>
    ''' Each account's balance at the end date (f_end) from the vouchers, shown; in VND they are kept in So_du_tk
    ''' at that date. Dates that do not read or an end before the start are refused.
    ''' </summary>
    Private Sub OnProcessButtonClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            f_begin = AccDate(FromDateEdit) : f_end = AccDate(ToDateEdit)
        Catch ex As FormatException
            MsgBox("Ngày không đúng (dd/MM/yyyy).", MsgBoxStyle.Exclamation) : Return
        End Try
        If f_end < f_begin Then MsgBox("Đến ngày phải sau từ ngày.", MsgBoxStyle.Exclamation) : Return
        oDT = BalancesAt(f_end, "%", CurrencyRadio.SelectedIndex = 1)
        If Not Account154Check.Checked Then
            For Each r In oDT.Select("Tk LIKE '154*'")
                r.Delete()
            Next
            oDT.AcceptChanges()
        End If
        AccountGridView.GridControl.DataSource = oDT
        If CurrencyRadio.SelectedIndex = 0 Then KeepBalances(f_end, oDT)
        ResultEdit.Text = CStr(oDT.Rows.Count)
        ProgressBar.Position = ProgressBar.Maximum
    End Sub

    Private Sub OnExitButtonClick(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class

''' <summary>Balances of accounts at a date from the voucher lines (v_so_cai), and their keeping in So_du_tk.</summary>
Friend Module PeriodBalances
    ''' <summary>Debit and credit balance (VND or foreign currency) at the date of each account like the pattern.</summary>
    Friend Function BalancesAt(ByVal d As Date, ByVal pattern As String, ByVal foreign As Boolean) As DataTable
        Dim amt = If(foreign, "Ps_no_nt - Ps_co_nt", "Ps_no - Ps_co")
        Return AccQuery("SELECT Tk, CASE WHEN SUM(" & amt & ") > 0 THEN SUM(" & amt & ") ELSE 0 END AS Du_no, CASE WHEN SUM(" & amt & ") < 0 THEN -SUM(" & amt & ") ELSE 0 END AS Du_co FROM v_so_cai WHERE ngay_ct <= @p0 AND Tk LIKE @p1 GROUP BY Tk ORDER BY Tk", {d, pattern})
    End Function

    ''' <summary>The balances kept at the date, in place of those kept there for the same accounts.</summary>
    Friend Sub KeepBalances(ByVal d As Date, ByVal t As DataTable)
        For Each r As DataRow In t.Rows
            AccExec("DELETE FROM So_du_tk WHERE Ngay = @p0 AND Tk = @p1", d, r("Tk"))
            AccExec("INSERT INTO So_du_tk (Ngay, Tk, Du_no, Du_co) VALUES (@p0, @p1, @p2, @p3)", d, r("Tk"), r("Du_no"), r("Du_co"))
        Next
    End Sub
End Module
