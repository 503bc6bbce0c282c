' Collects a period, an account choice, optional item and partner filters and print options, then
' prints either a per-item balance summary or a detailed ledger of entries. The constructor wires
' the handlers, and Load fills the lookups and sets the defaults. PrintButton_Click checks the
' period first. It then builds the WHERE text in ls_Whe, while the condition helpers add their
' values to the list a. That same list goes to the query helper along with the finished text. The
' two date fields and the print date are kept as form fields between steps.
Partial Public NotInheritable Class AccountPrintForm8

    Dim CnnStr As SqlClient.SqlConnection
    Dim Cmn As SqlClient.SqlCommand
    Dim ls_Mau_bc As String

    Dim ls_Mien As String
    Dim ls_Ma_Tk As String
    Dim ls_Ma_dvcs As String
    Dim ls_File_Name As String
    Dim ls_File_Name_Thue As String
    Dim ls_Hach_toan_trung As String
    Dim ls_Ma_Dtpn As String
    Dim ls_Ma_Sp As String
    Dim ls_Whe As String
    Dim ls_Tu_Thang As String
    Dim ls_Tu_Nam As String
    Dim ls_Den_Thang As String
    Dim ld_Tu_Ngay As DateTime
    Dim ld_Den_Ngay As DateTime
    Dim ld_Ngay_In As DateTime

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers are added after InitializeComponent, since AddHandler needs the controls to
        ' already exist.
        AddHandler Me.FormClosing, AddressOf AccountPrintForm8_FormClosing
        AddHandler Me.KeyDown, AddressOf AccountPrintForm8_KeyDown
        AddHandler Me.Load, AddressOf AccountPrintForm8_Load
        AddHandler AccountLookup.KeyDown, AddressOf AccountLookup_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
    End Sub
    Private Sub AccountPrintForm8_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(AccountLookup, SqlAccounts) : AccFill(MaterialLookup, SqlMaterials) : AccFill(PartnerLookup, SqlPartners)
        PrintStyleRadio.SelectedIndex = 0 : QuantityCheckBox.Checked = True : ShowNotesCheckBox.Checked = True
        AccInitPeriod(MonthCombo, FromDateText, ToDateText, PrintDateText)
    End Sub

    Private Sub AccountPrintForm8_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        ' Disposes the connection only if one was assigned.
        If CnnStr IsNot Nothing Then CnnStr.Dispose()
    End Sub

    Private Sub AccountPrintForm8_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Form-level keys are passed to the shared Key_F routine.
        Key_F(Me, e)
    End Sub

    ''' <summary>Delete clears the account chosen.</summary>
    Private Sub AccountLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Delete Then AccountLookup.EditValue = Nothing
    End Sub

    Private Sub MonthCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthCombo, FromDateText, ToDateText)
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Entering the progress bar moves focus on to the Print button.
        PrintButton.Focus()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub ChooseAccountButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ChooseAccountButton.Click
        AccChoose(AccountListText)
    End Sub

    Private Sub ListButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListButton.Click
        AccountListText.Text = AccAll()
    End Sub

    ''' <summary>Print: the ledger of the account(s) for the item and partner chosen, or the items' totals.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' When BookPeriod returns False, printing stops. Otherwise the from, to and print dates it
        ' filled are used for the rest of this method.
        If Not BookPeriod(FromDateText, ToDateText, PrintDateText, ld_Tu_Ngay, ld_Den_Ngay, ld_Ngay_In) Then Return
        ls_Ma_Sp = AccValue(MaterialLookup) : ls_Ma_Dtpn = AccValue(PartnerLookup) : ls_Ma_Tk = AccValue(AccountLookup)
        Dim a As New List(Of Object)
        ' With all accounts checked, the filter starts empty. Otherwise AccCondition builds an
        ' s.Tk condition from the chosen account, or from the typed account list when that text is
        ' not blank.
        ls_Whe = If(AllAccountsCheckBox.Checked, "", AccCondition("s.Tk", ls_Ma_Tk, AccountListText.Text, AccountListText.Text.Trim() <> "", True, a))
        ' An empty condition without all accounts means no account was chosen, so printing stops
        ' with a warning.
        If ls_Whe = "" AndAlso Not AllAccountsCheckBox.Checked Then MsgBox("Chưa chọn tài khoản.", MsgBoxStyle.Exclamation) : Return
        If ls_Ma_Sp <> "" Then ls_Whe &= " AND s.ma_vt = " & AccArg(a, ls_Ma_Sp)
        If ls_Ma_Dtpn <> "" Then ls_Whe &= " AND s.Ma_dtpn = " & AccArg(a, ls_Ma_Dtpn)
        ' The stock option adds a code-range or group condition on the item code.
        If StockCheckBox.Checked Then ls_Whe &= AccCutCondition("s.ma_vt", FromCharText.Text, ToCharText.Text, GroupCodeText.Text, SymbolText.Text, a)
        If PrintStyleRadio.SelectedIndex = 1 Then
            ' Summary mode gives balances grouped by item, with item names joined from dmvt. Rows
            ' with a blank item code are excluded.
            AccReport("TỔNG HỢP TÀI KHOẢN THEO VẬT TƯ", AccPeriod(ld_Tu_Ngay, ld_Den_Ngay, ld_Ngay_In), AccBalances(ld_Tu_Ngay, ld_Den_Ngay, "s.ma_vt", "v.Ten_vt", " LEFT JOIN dmvt v ON v.Ma_vt = s.ma_vt", ls_Whe & " AND s.ma_vt <> ''", a, False), AccColumns(StockColumns, QuantityCheckBox.Checked))
            Return
        End If
        ' Entries are ordered by account, then date, then document number.
        Dim t = AccLedger(ld_Tu_Ngay, ld_Den_Ngay, ls_Whe, a, False, False, "s.Tk, s.ngay_ct, s.so_ct")
        ' The last row is treated as the totals row.
        Dim last = t.Rows(t.Rows.Count - 1)
        ' The quantity totals in that row are overwritten with SUM over the table's Sl_no and
        ' Sl_co columns.
        If TotalQuantityCheckBox.Checked Then last("Sl_no") = t.Compute("SUM(Sl_no)", "") : last("Sl_co") = t.Compute("SUM(Sl_co)", "")
        ' Each column spec is field|caption|width. For example, "so_ct|Số CT|80" shows the
        ' document number under that caption at width 80.
        Dim cols As New List(Of String) From {"ngay_ct|Ngày|70", "so_ct|Số CT|80", "Tk|TK|45", "ma_vt|Vật tư|60", "Ma_dtpn|Đối tượng|60"}
        ' The notes column goes between partner and contra account, and only when the option is
        ' checked.
        If ShowNotesCheckBox.Checked Then cols.Add("dien_giai|Diễn giải|160")
        cols.AddRange({"Tk_du|TK ĐƯ|45", "Sl_no|SL nợ|50", "Sl_co|SL có|50", "Ps_no|Phát sinh nợ|85", "Ps_co|Phát sinh có|85"})
        AccReport("SỔ CHI TIẾT TÀI KHOẢN THEO VẬT TƯ", AccPeriod(ld_Tu_Ngay, ld_Den_Ngay, ld_Ngay_In), t, AccColumns(cols.ToArray(), QuantityCheckBox.Checked))
    End Sub
End Class
