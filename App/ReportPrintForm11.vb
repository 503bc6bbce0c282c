''' <summary>
''' Prints a debt detail book for one account and its sub-accounts, limited to one partner or
''' covering every partner. On load, the form fills the account and partner lookups, sets the radio
''' and check defaults and sets up the period from the month list; picking a month resets the from
''' and to dates. The print handler checks the period, builds a filter whose values go into one
''' shared parameter list, fetches the ledger rows and passes them to the report with columns chosen
''' by the check boxes.
''' </summary>
Public NotInheritable Class ReportPrintForm11
    Dim cnTMP As ADODB.Connection
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent has created the controls; attaching
        ' them earlier would dereference controls that are still Nothing.
        AddHandler Load, AddressOf ReportPrintForm11_Load
        AddHandler FormClosed, AddressOf ReportPrintForm11_FormClosed
        AddHandler KeyDown, AddressOf ReportPrintForm11_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        ' Entering the progress bar moves focus straight on to the print button.
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler txt_Madtpn.KeyDown, AddressOf txt_Madtpn_KeyDown
    End Sub

    Private Sub ReportPrintForm11_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(AccountLookup, SqlAccounts) : AccFill(txt_Madtpn, SqlPartners)
        CurrencyRadio.SelectedIndex = 0 : LanguageRadio.SelectedIndex = 0 : PrintStyleRadio.SelectedIndex = 0
        BalanceCheck.Checked = True
        AccInitPeriod(MonthComboBox, FromDateEdit, ToDateEdit, txt_ngay_in)
    End Sub

    Private Sub ReportPrintForm11_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If cnTMP IsNot Nothing Then cnTMP.Close()
    End Sub

    Private Sub ReportPrintForm11_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        PrintButton.Focus()
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthComboBox, FromDateEdit, ToDateEdit)
    End Sub

    ''' <summary>Delete clears the partner: the book then takes every partner of the account.</summary>
    Private Sub txt_Madtpn_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Delete Then txt_Madtpn.EditValue = Nothing
    End Sub

    ''' <summary>Print: the debt detail book of the account (with its sub-accounts) for the partner chosen (all when none), opening balance first, by date or partner by partner.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim d1, d2 As Date, a As New List(Of Object), dt = AccValue(txt_Madtpn)
        ' BookPeriod fills d1 and d2 by reference; a False result stops printing before any query
        ' is built.
        If Not BookPeriod(FromDateEdit, ToDateEdit, txt_ngay_in, d1, d2, Nothing) Then Return
        ' An empty clause means no account was chosen; any values bound here go into a, the same
        ' list that AccArg adds to below.
        Dim w = AccCondition("s.Tk", AccValue(AccountLookup), "", False, True, a)
        If w = "" Then MsgBox("Chưa chọn tài khoản.", MsgBoxStyle.Exclamation) : Return
        ' With no partner, the test "<> ''" keeps only rows that have a partner code; otherwise
        ' the code is bound as a parameter.
        w &= " AND s.Ma_dtpn " & If(dt = "", "<> ''", "= " & AccArg(a, dt))
        ' Style index 1 sorts by partner first, so rows group partner by partner; otherwise they
        ' sort by date, then by document number.
        Dim t = AccLedger(d1, d2, w, a, CurrencyRadio.SelectedIndex = 1, True, If(PrintStyleRadio.SelectedIndex = 1, "s.Ma_dtpn, s.ngay_ct, s.so_ct", "s.ngay_ct, s.so_ct"))
        ' Each entry is "field|caption|width"; the type column goes in at index 2, after the
        ' document number and before the partner.
        Dim cols As New List(Of String) From {"ngay_ct|Ngày|70", "so_ct|Số CT|80", "Ma_dtpn|Đối tượng|70", "dien_giai|Diễn giải|180", "Tk_du|TK ĐƯ|50", "Ps_no|Phát sinh nợ|85", "Ps_co|Phát sinh có|85"}
        If CategoryCheck.Checked Then cols.Insert(2, "ma_ct|Loại|40")
        If PreparerCheck.Checked Then cols.Add("nguoi_lap|Người lập|80")
        If BalanceCheck.Checked Then cols.Add("Du|Số dư|85")
        AccReport(If(LanguageRadio.SelectedIndex = 1, "DEBT DETAIL BOOK", "SỔ CHI TIẾT CÔNG NỢ"), AccPeriod(d1, d2, AccDate(txt_ngay_in), "   TK " & AccValue(AccountLookup)), t, cols.ToArray())
    End Sub
End Class
