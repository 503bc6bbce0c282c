' A print-options dialog for the account detail book. On load it sets defaults and fills the
' period editors, and the month combo keeps them in step. Print checks the period, and the account
' code when one account is chosen. It then builds a condition and sends either a per-account
' balance query or a line ledger query to AccReport with matching columns.
Imports System.Data.SqlClient

Public NotInheritable Class PrintOptionsForm2
    Dim cnn As SqlConnection

    Dim Ngay_ct1 As Date
    ''' <summary>
    ''' Receives the print date from BookPeriod, in the place dp takes in the journal form, and is
    ''' passed to AccPeriod as its third date.
    ''' </summary>
    Dim Thang As Date
    Dim Ngay_ct2 As Date

    Dim sTitle As String
    Dim nam_tc As String
    Dim thang_tc As String
    Dim ngay_ct1_tc As String
    Dim ngay_ct2_tc As String
    Dim print_tc As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub PrintOptionsForm2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        CurrencyRadio.SelectedIndex = 0 : OptInTatCa.SelectedIndex = 0 : PrintStyleGroup.SelectedIndex = 0
        AccInitPeriod(MonthCombo, FromDateEdit, ToDateEdit, PrintDateEdit)
    End Sub

    Private Sub MonthCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthCombo.SelectedIndexChanged
        AccSetMonth(MonthCombo, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    ''' <summary>Print: the lines of the account given (with its sub-accounts) or of every account, in detail or as each account's totals.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintButton.Click
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, Ngay_ct1, Ngay_ct2, Thang) Then Return
        ' nt is True only when the second currency option is chosen, and the same flag goes to
        ' whichever query runs.
        Dim a As New List(Of Object), nt = CurrencyRadio.SelectedIndex = 1
        ' Only the single-account choice, index 0, checks the code; with any other choice the
        ' account text is ignored.
        If OptInTatCa.SelectedIndex = 0 AndAlso Not BookAccount(AccountCodeEdit.Text.Trim()) Then Return
        ' AccCondition adds values to the list a, which travels with w into the query helper; for
        ' all accounts both stay empty.
        Dim w = If(OptInTatCa.SelectedIndex = 0, AccCondition("s.Tk", AccountCodeEdit.Text.Trim(), "", False, True, a), "")
        sTitle = "SỔ CHI TIẾT TÀI KHOẢN"
        ' Style 1 gives one row per account from AccBalances, joined to dmtk for the name;
        ' otherwise every line is listed by account, date and voucher number.
        If PrintStyleGroup.SelectedIndex = 1 Then
            AccReport(sTitle, AccPeriod(Ngay_ct1, Ngay_ct2, Thang), AccBalances(Ngay_ct1, Ngay_ct2, "s.Tk", "k.Ten_tk", " LEFT JOIN dmtk k ON k.Tk = s.Tk", w, a, nt), BalanceColumns)
        Else
            AccReport(sTitle, AccPeriod(Ngay_ct1, Ngay_ct2, Thang), AccLedger(Ngay_ct1, Ngay_ct2, w, a, nt, False, "s.Tk, s.ngay_ct, s.so_ct"), BookColumns(LedgerColumns, 0, "ngay_ct", "so_ct", "dien_giai", "Tk", "Tk_du", "Ps_no", "Ps_co"))
        End If
    End Sub
End Class
