Imports System.Data.SqlClient

''' <summary>
''' The designer part declares the base form; NotInheritable here applies to the whole partial
''' class.
''' </summary>
Public NotInheritable Class PrintOptionsForm

    ' Khai bao bien rieng cho form
    Dim cnHTKK As System.Data.SqlClient.SqlConnection
    Dim cmd As System.Data.SqlClient.SqlCommand

    Dim Tu_Ngay, Den_Ngay As String
    Dim Giatri_den_ngay, Giatri_tu_ngay As String
    Dim Ten_Ngon_Ngu, Ma_Ngon_Ngu As String
    ''' <summary>
    ''' Ngay_Bat_dau, Ngay_Cuoi_Cung and ngay_lap are handed to BookPeriod on each print, before
    ''' AccLedger and AccPeriod read them as the ledger range and print date.
    ''' </summary>
    Dim ngay_lap, Ngay_Bat_dau, Ngay_Cuoi_Cung As Date
    Dim MaDBC, MatkC, MadtpnC, FormnameC, versionC, chi_nhanh_c As String
    Dim Si_so_cot As Integer
    Dim I_Col As Integer
    '====================================================================================

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent has created the controls, since
        ' attaching earlier would dereference Nothing. These methods must not also carry Handles
        ' clauses, or each event would run twice.
        AddHandler Me.Load, AddressOf PrintOptionsForm_Load
        AddHandler Me.FormClosed, AddressOf PrintOptionsForm_FormClosed
        AddHandler PrintDateEdit.KeyDown, AddressOf PrintDateEdit_KeyDown
        AddHandler ToDateEdit.KeyDown, AddressOf ToDateEdit_KeyDown
        AddHandler MonthComboEdit.SelectedIndexChanged, AddressOf MonthComboEdit_SelectedIndexChanged
        AddHandler MonthComboEdit.KeyDown, AddressOf MonthComboEdit_KeyDown
        AddHandler FromDateEdit.KeyDown, AddressOf FromDateEdit_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler AccountLookUp.KeyDown, AddressOf AccountLookUp_KeyDown
        AddHandler PartnerLookUp.KeyDown, AddressOf PartnerLookUp_KeyDown
        AddHandler MultiPrintOptions.SelectedIndexChanged, AddressOf MultiPrintOptions_SelectedIndexChanged
    End Sub

    Private Sub PrintOptionsForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Both lookups are filled from their own queries, SqlAccounts and SqlPartners, before the
        ' period controls are initialised.
        AccFill(AccountLookUp, SqlAccounts) : AccFill(PartnerLookUp, SqlPartners)
        ' Index 0 of MultiPrintOptions is single-account mode, the mode that PrintButton_Click and
        ' MultiPrintOptions_SelectedIndexChanged both test for.
        CurrencyOptions.SelectedIndex = 0 : LanguageOptions.SelectedIndex = 0 : MultiPrintOptions.SelectedIndex = 0
        AccInitPeriod(MonthComboEdit, FromDateEdit, ToDateEdit, PrintDateEdit)
    End Sub

    Private Sub PrintOptionsForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If cnHTKK IsNot Nothing Then cnHTKK.Dispose()
    End Sub

    Private Sub PrintDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Every KeyDown handler here forwards to AccEnterTab, so the input controls share one key
        ' behaviour.
        AccEnterTab(e)
    End Sub

    Private Sub ToDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub MonthComboEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub FromDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub AccountLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub PartnerLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub MonthComboEdit_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Picking a month passes the combo together with both date edits to AccSetMonth.
        AccSetMonth(MonthComboEdit, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Focus that lands on the progress bar is moved straight to PrintButton.
        PrintButton.Focus()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>One account (with its opening balance) or every account, one after another.</summary>
    Private Sub MultiPrintOptions_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The account is only chosen in single-account mode. In every-account mode the lookup is
        ' disabled, and PrintButton_Click ignores its value when building the filter.
        AccountLookUp.Enabled = MultiPrintOptions.SelectedIndex = 0
    End Sub

    ''' <summary>Print: the ledger of the account chosen (and its sub-accounts) or of every account, for the partner chosen, or only the partners' lines.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Nothing is queried unless BookPeriod accepts the from, to and print dates.
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, Ngay_Bat_dau, Ngay_Cuoi_Cung, ngay_lap) Then Return
        ' a gathers the query arguments that AccCondition and AccArg add while the filter text is
        ' built, and it is then passed on to AccLedger.
        Dim one = MultiPrintOptions.SelectedIndex = 0, a As New List(Of Object)
        MatkC = AccValue(AccountLookUp) : MadtpnC = AccValue(PartnerLookUp)
        ' BookAccount is checked only in single-account mode.
        If one AndAlso Not BookAccount(MatkC) Then Return
        ' Worked example: one account, partner P1 and debt-only ticked gives w = AccCondition(...)
        ' & " AND s.Ma_dtpn = " & AccArg(a, "P1") & " AND s.Ma_dtpn <> ''". Every account, no
        ' partner and the box unticked gives w = "".
        Dim w = If(one, AccCondition("s.Tk", MatkC, "", False, True, a), "") & If(MadtpnC <> "", " AND s.Ma_dtpn = " & AccArg(a, MadtpnC), "") & If(DebtOnlyCheck.Checked, " AND s.Ma_dtpn <> ''", "")
        ' In every-account mode the rows are ordered by s.Tk first, so each account's lines come
        ' together. CurrencyOptions index 1 is passed as a flag.
        Dim t = AccLedger(Ngay_Bat_dau, Ngay_Cuoi_Cung, w, a, CurrencyOptions.SelectedIndex = 1, one, If(one, "s.ngay_ct, s.so_ct", "s.Tk, s.ngay_ct, s.so_ct"))
        ' LanguageOptions picks the Vietnamese or English title and columns. The "Du" column is
        ' asked for only in single-account mode; otherwise an empty name is passed in its place.
        BookShow(BookText("SỔ CHI TIẾT TÀI KHOẢN " & MatkC, "ACCOUNT LEDGER " & MatkC, LanguageOptions.SelectedIndex), AccPeriod(Ngay_Bat_dau, Ngay_Cuoi_Cung, ngay_lap), t,
                 BookColumns(LedgerColumns, LanguageOptions.SelectedIndex, "ngay_ct", "so_ct", "dien_giai", "Tk", "Tk_du", "Ps_no", "Ps_co", If(one, "Du", "")), False)
    End Sub
End Class
