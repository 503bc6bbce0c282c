#Region "Imports"
Imports System.Data.SqlClient
#End Region

Partial Public NotInheritable Class AccountPrintForm4
#Region "Khai báo"
    ''' <summary>
    ''' Disposed when the form closes, if it was ever assigned.
    ''' </summary>
    Private cnsql_ref As SqlConnection
    Private cmSQL As SqlCommand
    Private sConString As String
    Private sSQL As String
    Private sParam1 As String
    Private sParam2 As String
    Private sParam3 As String
    Private sParam4 As String
    Private sParam5 As String
    Private sParam6 As String
    Private dFromDate As Date
    Private dToDate As Date
    Private dPrintDate As Date
    Private xlApp As Microsoft.Office.Interop.Excel.Application
    Private sText1 As String
    Private sText2 As String
    Private sText3 As String
    Private sText4 As String
    Private sText5 As String
    Private sText6 As String
    Private sText7 As String
    Private sText8 As String
    Private sText9 As String
    Private sText10 As String
    Private sText11 As String
    Private sText12 As String
    Private sText13 As String
    Private sText14 As String
    Private iValue1 As Integer
    Private iValue2 As Integer
    Private Types_Breaking_Chains As Boolean
#End Region

    ''' <summary>
    ''' The debugger treats this constructor as non-user code and steps over it when Just My Code is
    ''' on.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached here instead of through Handles clauses, so each must be added
        ' exactly once; a second AddHandler would run it twice per event. Load is wired before the
        ' form is shown, so Form_Load still runs.
        AddHandler Me.FormClosed, AddressOf Form_FormClosed
        ' Form-level key presses are passed to Key_F along with the form itself.
        AddHandler Me.KeyDown, AddressOf Form_KeyDown
        AddHandler Me.Load, AddressOf Form_Load
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler ChooseAccountButton.Click, AddressOf ChooseAccountButton_Click
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler PrintByListCheck.CheckedChanged, AddressOf PrintByListCheck_CheckedChanged
        AddHandler OptMau_In.SelectedIndexChanged, AddressOf OptMau_In_SelectedIndexChanged
        AddHandler txt_Madtpn.KeyDown, AddressOf txt_Madtpn_KeyDown
        AddHandler ContractLookup.KeyDown, AddressOf ContractLookup_KeyDown
    End Sub

    ''' <summary>
    ''' Fills the account, partner and contract lookups, then sets the default options before the
    ''' period is set up.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(AccountLookup, SqlAccounts) : AccFill(txt_Madtpn, SqlPartners)
        ' UNION merges contract numbers from both tables and drops duplicates. Blank numbers from
        ' Ct are left out, and ORDER BY 1 sorts the list by its only column.
        AccFill(ContractLookup, "SELECT So_hop_dong FROM Vc_hop_dong UNION SELECT so_hop_dong FROM Ct WHERE so_hop_dong <> '' ORDER BY 1")
        CurrencyOptions.SelectedIndex = 0 : LanguageOptions.SelectedIndex = 0 : OptMau_In.SelectedIndex = 0
        PrintAccountBalanceCheck.Checked = True : PrintBalanceCheck.Checked = True
        ' Called directly because CheckedChanged fires only on a change. This makes the enabled
        ' state of the account controls match the check box's starting value.
        PrintByListCheck_CheckedChanged(sender, e)
        AccInitPeriod(MonthComboBox, FromDateEdit, ToDateEdit, PrintDateEdit)
    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If cnsql_ref IsNot Nothing Then cnsql_ref.Dispose()
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    ''' <summary>Delete clears the lookup's choice.</summary>
    Private Sub txt_Madtpn_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Delete Then txt_Madtpn.EditValue = Nothing
    End Sub

    Private Sub ContractLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Delete Then ContractLookup.EditValue = Nothing
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Picking a month resets the from and to date edits through AccSetMonth.
        AccSetMonth(MonthComboBox, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' The progress bar never keeps focus; entering it sends focus on to the print button.
        PrintButton.Focus()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub ChooseAccountButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        AccChoose(AccountListEdit)
        ' A non-empty chosen list switches to printing by list. Changing Checked fires
        ' PrintByListCheck_CheckedChanged, which swaps the enabled controls.
        PrintByListCheck.Checked = AccountListEdit.Text <> ""
    End Sub

    Private Sub PrintByListCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Exactly one account source is enabled at a time: the single-account lookup or the
        ' account list.
        AccountLookup.Enabled = Not PrintByListCheck.Checked
        AccountListEdit.Enabled = PrintByListCheck.Checked
    End Sub

    ''' <summary>By contract the contract may be chosen; by partner the rows go partner by partner.</summary>
    Private Sub OptMau_In_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ContractLookup.Enabled = OptMau_In.SelectedIndex = 0
    End Sub

    ''' <summary>Print: the ledger of the account(s) for the partner and contract chosen, contract by contract or partner by partner.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' If BookPeriod returns False, nothing is printed. Otherwise the three dates are filled
        ' in.
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, dFromDate, dToDate, dPrintDate) Then Return
        ' The contract filter applies only in the by-contract layout (index 0). A contract left in
        ' the lookup is ignored when printing by partner.
        sParam1 = AccValue(txt_Madtpn) : sParam2 = If(OptMau_In.SelectedIndex = 0, AccValue(ContractLookup), "")
        ' AccCondition builds the account clause on s.Tk from either the single account or the
        ' list, depending on the check box, and collects its argument values in a. An empty result
        ' means no account was given.
        Dim a As New List(Of Object), w = AccCondition("s.Tk", AccValue(AccountLookup), AccountListEdit.Text, PrintByListCheck.Checked, True, a)
        If w = "" Then MsgBox("Chưa chọn tài khoản.", MsgBoxStyle.Exclamation) : Return
        ' The partner and contract values are added through AccArg with the same list a, so the
        ' clause and its arguments stay in step.
        If sParam1 <> "" Then w &= " AND s.Ma_dtpn = " & AccArg(a, sParam1)
        If sParam2 <> "" Then w &= " AND s.so_hop_dong = " & AccArg(a, sParam2)
        ' With no contract chosen and offset processing unchecked, rows without a contract number
        ' are dropped. Checking it keeps them.
        If sParam2 = "" AndAlso Not OffsetProcessCheck.Checked Then w &= " AND s.so_hop_dong <> ''"
        ' The sort order matches the layout: contract or partner first, then voucher date and
        ' number.
        Dim t = AccLedger(dFromDate, dToDate, w, a, CurrencyOptions.SelectedIndex = 1, PrintAccountBalanceCheck.Checked, If(OptMau_In.SelectedIndex = 0, "s.so_hop_dong, s.ngay_ct, s.so_ct", "s.Ma_dtpn, s.ngay_ct, s.so_ct"))
        For Each r As DataRow In t.Rows
            ' Nets credit into debit on each row that has a debit value. For example, Ps_no 100
            ' and Ps_co 30 become Ps_no 70 and Ps_co 0.
            If DebitOffsetCheck.Checked AndAlso Not IsDBNull(r("Ps_no")) Then r("Ps_no") = CDec(r("Ps_no")) - CDec(r("Ps_co")) : r("Ps_co") = 0D
        Next
        If PrintJointOffsetCheck.Checked Then
            ' last is read before the new row is added, so it is the table's previous final row.
            ' If that row has Ps_no 500 and Ps_co 200, the added offset row gets Ps_no 300.
            Dim last = t.Rows(t.Rows.Count - 1), r = t.Rows.Add()
            r("dien_giai") = "Cộng bù trừ" : r("Ps_no") = CDec(last("Ps_no")) - CDec(last("Ps_co"))
        End If
        ' Each entry is field|header|width.
        Dim cols As New List(Of String) From {"so_hop_dong|Hợp đồng|70", "Ma_dtpn|Đối tượng|70", "ngay_ct|Ngày|70", "so_ct|Số CT|80", "dien_giai|Diễn giải|180", "Tk_du|TK ĐƯ|50", "Ps_no|Phát sinh nợ|85", "Ps_co|Phát sinh có|85"}
        If PrintBalanceCheck.Checked Then cols.Add("Du|Số dư|85")
        ' Language index 1 gives the English title. Any other index gives the Vietnamese one.
        AccReport(If(LanguageOptions.SelectedIndex = 1, "LEDGER BY CONTRACT", "SỔ CHI TIẾT CÔNG NỢ THEO HỢP ĐỒNG"), AccPeriod(dFromDate, dToDate, dPrintDate), t, cols.ToArray())
    End Sub
End Class
