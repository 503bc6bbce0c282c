Imports Infragistics.Win.UltraWinGrid
Imports ADODB
Imports System.Runtime.InteropServices
Imports DevExpress.XtraPrinting
Public NotInheritable Class LedgerRangeDialog
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent, because the controls referenced
        ' here are Nothing until it has run.
        AddHandler KeyDown, AddressOf LedgerRangeDialog_KeyDown
        AddHandler Load, AddressOf LedgerRangeDialog_Load
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
    End Sub

    Private Sub LedgerRangeDialog_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' AccInitPeriod prepares the month box and both date edits first; AccSetMonth then fills
        ' the from and to dates from the selected month, the same call the month box's change
        ' handler makes.
        AccInitPeriod(MonthComboBox, FromDateEdit, ToDateEdit, ToDateEdit)
        AccSetMonth(MonthComboBox, FromDateEdit, ToDateEdit)
        ' The default debit accounts are a comma-separated list, which AccCondition later turns
        ' into the account filter.
        DebitAccountEdit.Text = "111,112"
    End Sub

    Private Sub LedgerRangeDialog_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Every key press is passed to Key_F together with this form.
        Key_F(Me, e)
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Focus that lands on the progress bar is sent straight to OK, so the bar never keeps it.
        OkButton.Focus()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthComboBox, FromDateEdit, ToDateEdit)
    End Sub

    ''' <summary>Print: the cash flow of the period: the money accounts' receipts (debit) and payments (credit) by counter account, between the cash at its start and at its end.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim d1, d2 As Date
        ' The method returns without a message if either check fails; otherwise d1 and d2 hold the
        ' period used below.
        If Not BookPeriod(FromDateEdit, ToDateEdit, Nothing, d1, d2, Nothing) OrElse Not BookAccount(DebitAccountEdit.Text.Trim()) Then Return
        ' The list a collects the query's argument values in the order their conditions are built:
        ' debit accounts, then counter accounts, then d1 on the next line. Reordering these
        ' concatenations would pair values with the wrong placeholders.
        Dim a As New List(Of Object), w = AccCondition("s.Tk", "", DebitAccountEdit.Text, True, True, a) & AccCondition("s.Tk_du", "", CreditAccountEdit.Text, True, True, a)
        ' Rows are grouped by counter account and named from dmtk, and only entries on or after
        ' the period start are counted.
        Dim t = AccBalances(d1, d2, "s.Tk_du", "t.Ten_tk", " LEFT JOIN dmtk t ON t.Tk = s.Tk_du", w & " AND s.ngay_ct >= " & AccArg(a, d1), a, False)
        ' The opening balance uses its own argument list b because it is a separate query over the
        ' debit accounts only. With debits of 500 and credits of 200 before d1, it is 300; with no
        ' earlier entries, ISNULL makes it 0.
        Dim b As New List(Of Object), opening = CDec(AccQuery("SELECT ISNULL(SUM(s.Ps_no - s.Ps_co), 0) FROM v_so_cai s WHERE s.ngay_ct < " & AccArg(b, d1) & AccCondition("s.Tk", "", DebitAccountEdit.Text, True, True, b), b).Rows(0)(0))
        Dim first = t.NewRow() : first("Ten") = "Tiền đầu kỳ" : first("Ps_no") = opening : t.Rows.InsertAt(first, 0)
        ' The last row of t is taken as the totals row.
        Dim total = t.Rows(t.Rows.Count - 1)
        ' Closing cash is opening plus receipts minus payments, for example 300 + 1000 - 400 =
        ' 900. It goes in the fifth column, after zero receipts and payments.
        t.Rows.Add(Nothing, "Tiền cuối kỳ", 0, 0, opening + CDec(total("Ps_no")) - CDec(total("Ps_co")))
        ' Each column spec reads field|caption|width.
        AccReport("BÁO CÁO LƯU CHUYỂN TIỀN TỆ", AccPeriod(d1, d2, Today, " - TK " & DebitAccountEdit.Text.Trim()), t, "Ma|TK đối ứng|70", "Ten|Chỉ tiêu|250", "Ps_no|Tiền thu|110", "Ps_co|Tiền chi|110")
        ProgressBar.Position = ProgressBar.Properties.Maximum
    End Sub
End Class
