' A form for picking one account code. Used as a dialog, it hands the code back to the caller.
' Opened modeless, it prints that account's balances for a period instead. On load it fills the
' chart lookup and sets up the period, then runs the month handler once. That fills the result
' lookup with accounts that have ledger rows in the month, and each later month change refills it.
' Closing the form closes the connection if one has been set.
Partial Public NotInheritable Class AccountLookupForm

    ''' <summary>
    ''' Closed when the form closes, if it has been set.
    ''' </summary>
    Dim cnn As ADODB.Connection

    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosed, AddressOf AccountLookupForm_FormClosed
        AddHandler Me.KeyDown, AddressOf AccountLookupForm_KeyDown
        AddHandler Me.Load, AddressOf AccountLookupForm_Load
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
    End Sub

    Private Sub AccountLookupForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(AccountCodeLookup, SqlAccounts)
        AccInitPeriod(MonthCombo, FromDateEdit, ToDateEdit, PrintDateEdit)
        ' Called directly so the result list matches the initial period without waiting for the
        ' user to change month.
        MonthCombo_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub AccountLookupForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If cnn IsNot Nothing Then cnn.Close()
    End Sub

    Private Sub AccountLookupForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    ''' <summary>The accounts that have rows in the month chosen.</summary>
    Private Sub MonthCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthCombo, FromDateEdit, ToDateEdit)
        ' An empty From date leaves the previous data source in place and skips the query.
        If FromDateEdit.Text = "" Then Return
        ' Both dates are inclusive bounds, and DISTINCT gives one row per account. The LEFT JOIN
        ' keeps accounts missing from the chart, with a null name.
        Dim t = AccQuery("SELECT DISTINCT s.Tk, k.Ten_tk FROM v_so_cai s LEFT JOIN dmtk k ON k.Tk = s.Tk WHERE s.ngay_ct >= @p0 AND s.ngay_ct <= @p1 ORDER BY s.Tk", {AccDate(FromDateEdit), AccDate(ToDateEdit)})
        ' Both members are Tk, so the lookup shows and returns the code itself.
        ResultAccountLookup.Properties.ValueMember = "Tk" : ResultAccountLookup.Properties.DisplayMember = "Tk"
        ResultAccountLookup.Properties.DataSource = t
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Focus passed to the progress bar, for example by tabbing, moves on to the print button.
        PrintButton.Focus()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Cancel tells a dialog caller that no account was chosen.
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' The account chosen (among those with rows, else in the chart): handed back in Tag to the form
    ''' that asked for it (a dialog there); opened from the main window, its balances in the period shown.
    ''' </summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim tk = AccValue(ResultAccountLookup)
        ' The result lookup wins, and the chart lookup is read only when it is empty.
        If tk = "" Then tk = AccValue(AccountCodeLookup)
        If tk = "" Then MsgBox("Chưa chọn tài khoản.", MsgBoxStyle.Exclamation) : Return
        ' Shown modeless, the form prints a report itself; shown as a dialog, it returns the code.
        If Not Modal Then
            ' The trailing % also matches sub-accounts: tk "111" selects "111", "1111" and "1112".
            Dim a As New List(Of Object), where = " AND s.Tk LIKE " & AccArg(a, tk & "%"), d1, d2 As Date
            ' When BookPeriod returns False, nothing is printed.
            If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, d1, d2, Nothing) Then Return
            ' Each column is given as "field|heading|width".
            AccReport("SỐ DƯ TÀI KHOẢN " & tk, AccPeriod(d1, d2, AccDate(PrintDateEdit)), AccBalances(d1, d2, "s.Tk", "k.Ten_tk", " LEFT JOIN dmtk k ON k.Tk = s.Tk", where, a, False),
                      "Ma|Tài khoản|60", "Ten|Tên tài khoản|160", "Dn_dau|Dư nợ đầu kỳ|90", "Dc_dau|Dư có đầu kỳ|90", "Ps_no|Phát sinh nợ|90", "Ps_co|Phát sinh có|90", "Dn_cuoi|Dư nợ cuối kỳ|90", "Dc_cuoi|Dư có cuối kỳ|90")
            Return
        End If
        ' The caller reads the code from Tag after seeing OK.
        Tag = tk
        DialogResult = DialogResult.OK
        Close()
    End Sub
End Class
