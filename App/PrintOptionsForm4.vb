' Prints the ledger of one account for a period, in the layout chosen in TemplateOptions. Load
' fills the chart lookup, selects the first layout and sets up the period; month changes then
' reset the From and To dates. Print checks the period and the account before building a condition
' on s.Tk. It then gives either totals per offset account (index 1) or a line-by-line detail book.
' The parameter list a is shared between the condition and the report query.
Partial Public NotInheritable Class PrintOptionsForm4

    ''' <summary>
    ''' Closed on form close only when open, since state 0 is ADO's closed state.
    ''' </summary>
    Dim cnn As ADODB.Connection

    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosed, AddressOf PrintOptionsForm4_FormClosed
        AddHandler Me.KeyDown, AddressOf PrintOptionsForm4_KeyDown
        AddHandler Me.Load, AddressOf PrintOptionsForm4_Load
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub

    Private Sub PrintOptionsForm4_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(AccountCodeLookup, SqlAccounts)
        ' Index 0 is the line-by-line detail layout.
        TemplateOptions.SelectedIndex = 0
        AccInitPeriod(MonthCombo, FromDateEdit, ToDateEdit, PrintDateEdit)
    End Sub

    Private Sub PrintOptionsForm4_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If cnn IsNot Nothing AndAlso cnn.State <> 0 Then cnn.Close()
    End Sub

    Private Sub PrintOptionsForm4_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    Private Sub MonthCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthCombo, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        PrintButton.Focus()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Print: the ledger of the account code chosen (with its sub-accounts), line by line or totalled by offset account.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim d1, d2, dp As Date, tk = AccValue(AccountCodeLookup), a As New List(Of Object)
        ' OrElse skips the account check when the period is rejected, and either failure prints
        ' nothing.
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, d1, d2, dp) OrElse Not BookAccount(tk) Then Return
        ' Values for the condition's parameters go into a, which the report call reuses.
        Dim w = AccCondition("s.Tk", tk, "", False, True, a)
        If TemplateOptions.SelectedIndex = 1 Then
            ' Grouping on s.Tk_du totals the rows per offset account, with names joined from the
            ' chart.
            AccReport("SỔ CÁI TÀI KHOẢN " & tk, AccPeriod(d1, d2, dp), AccBalances(d1, d2, "s.Tk_du", "k.Ten_tk", " LEFT JOIN dmtk k ON k.Tk = s.Tk_du", w, a, False), BalanceColumns)
        Else
            ' Every other index prints each ledger row, with the listed fields as columns.
            AccReport("SỔ CHI TIẾT TÀI KHOẢN " & tk, AccPeriod(d1, d2, dp), AccLedger(d1, d2, w, a, False, True), BookColumns(LedgerColumns, 0, "ngay_ct", "so_ct", "dien_giai", "Tk_du", "Ps_no", "Ps_co", "Du"))
        End If
    End Sub
End Class
