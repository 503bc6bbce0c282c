' Collects a reporting period, the accounts to print and optional filters, then prints either a
' detailed ledger or totals per offset account. The constructor wires every event handler. Load
' fills the lookups and sets the defaults. PrintByListCheck decides whether accounts come from the
' single lookup or from the list box, and both list buttons set that check. PrintButton_Click
' reads the filter lookups into Ma_Data1 to Ma_Data4 and extends one condition string w. Each
' filter value is passed to AccArg along with the shared list a, and what AccArg returns is
' appended to w.
Imports System.Data.SqlClient

Public NotInheritable Class AccountPrintForm6

    ''' <summary>
    ''' Disposed in FormClosed, but only when it is not Nothing.
    ''' </summary>
    Private cnn As SqlConnection

    Private cmd As SqlCommand

    Dim Ma_Data1 As String

    Dim Ma_Data2 As String

    Dim Ma_Data3 As String

    Dim Ma_Data4 As String

    Dim Ma_Data5 As String

    Dim Ma_Data6 As String

    Dim Ma_Data7 As String

    Dim Ma_Data8 As String

    Dim NgayCT As Date

    Dim tu_ngay As Date

    Dim den_ngay As Date

    Dim objEXCEL As Microsoft.Office.Interop.Excel.Application

    Dim SoDB As String

    Dim Ma_So_Thue As String

    Dim NgayHT As String

    Dim Ten_BC As String

    Dim Ma_Loai_KH As String

    Dim Ma_To_KH As String

    Dim My_Value As String

    Dim My_Value1 As String

    Dim My_Value2 As String

    Dim My_Value3 As String

    Dim My_Value4 As String

    Dim My_Value5 As String

    Dim dong_tieu_de As Integer

    Dim objwb As Microsoft.Office.Interop.Excel.Workbook

    Dim objsheet As Microsoft.Office.Interop.Excel.Worksheet

    Dim Dau_phay As String

    Dim Ma_Tieu_De As String

    Dim Ma_KhoangTrong_Print As String

    Dim So_Dong_DL As String

    Dim My_Mau_in_CT As String

    Dim Ma_DVKDa As String

    Dim List_Value As List(Of String)

    Dim List_Value1 As List(Of String)

    Dim List_So As List(Of Integer)

    Dim So_Dong As Integer

    Dim S_30 As String

    ''' <summary>
    ''' Handlers are attached after InitializeComponent because the controls they hook must already
    ''' exist.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosed, AddressOf AccountPrintForm6_FormClosed
        AddHandler Me.Load, AddressOf AccountPrintForm6_Load
        AddHandler PrintDateBox.KeyDown, AddressOf PrintDateBox_KeyDown
        AddHandler ToDateBox.KeyDown, AddressOf ToDateBox_KeyDown
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
        AddHandler MonthCombo.KeyDown, AddressOf MonthCombo_KeyDown
        AddHandler FromDateBox.KeyDown, AddressOf FromDateBox_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler AccountCodeLookup.KeyDown, AddressOf AccountCodeLookup_KeyDown
        AddHandler OffsetCodeLookup.KeyDown, AddressOf OffsetCodeLookup_KeyDown
        AddHandler ChooseAccountButton.Click, AddressOf ChooseAccountButton_Click
        AddHandler IncludeSubAccountCheck.CheckedChanged, AddressOf IncludeSubAccountCheck_CheckedChanged
        AddHandler PrintAccountTreeCheck.CheckedChanged, AddressOf PrintAccountTreeCheck_CheckedChanged
        AddHandler AccountListButton.Click, AddressOf AccountListButton_Click
        AddHandler VoucherCodeLookup.KeyDown, AddressOf VoucherCodeLookup_KeyDown
        AddHandler PrintByListCheck.CheckedChanged, AddressOf PrintByListCheck_CheckedChanged
    End Sub

    Private Sub AccountPrintForm6_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Offset accounts share the same source as the main account lookup, so any account can be
        ' picked as either side.
        AccFill(AccountCodeLookup, SqlAccounts) : AccFill(OffsetCodeLookup, SqlAccounts) : AccFill(GroupCodeLookup, SqlPartners)
        AccFill(VoucherCodeLookup, "SELECT ma_ct FROM dmct UNION SELECT ma_ct FROM Ct ORDER BY 1")
        AccFill(ProjectCodeLookup, "SELECT DISTINCT ma_vv FROM Ct WHERE ma_vv <> '' ORDER BY ma_vv")
        ' Index 0 of each option is the default: local currency, the first language and the ledger
        ' style.
        CurrencyOption.SelectedIndex = 0 : LanguageOption.SelectedIndex = 0 : PrintStyleOption.SelectedIndex = 0
        ' Setting IncludeSubAccountCheck here raises its CheckedChanged handler if the value
        ' changes, which sets the label text.
        IncludeSubAccountCheck.Checked = True : ExtraCheck.Checked = True
        ' Called directly because CheckedChanged fires only on a change, and the enabled states
        ' must match the check's starting value.
        PrintByListCheck_CheckedChanged(sender, e)
        AccInitPeriod(MonthCombo, FromDateBox, ToDateBox, PrintDateBox)
    End Sub

    Private Sub AccountPrintForm6_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If cnn IsNot Nothing Then cnn.Dispose()
    End Sub

    Private Sub MonthCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthCombo, FromDateBox, ToDateBox)
    End Sub

    Private Sub PrintDateBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ToDateBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub MonthCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub FromDateBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub AccountCodeLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub OffsetCodeLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VoucherCodeLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Focus that reaches the progress bar is handed on to the print button.
        PrintButton.Focus()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub ChooseAccountButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        AccChoose(AccountListBox)
        ' The list mode follows whether the chosen list is non-empty, and the change toggles which
        ' input is enabled.
        PrintByListCheck.Checked = AccountListBox.Text <> ""
    End Sub

    Private Sub AccountListButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        AccountListBox.Text = AccAll()
        PrintByListCheck.Checked = True
    End Sub

    Private Sub PrintByListCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The single lookup and the list box are never enabled together, so only one source of
        ' accounts is active.
        AccountCodeLookup.Enabled = Not PrintByListCheck.Checked
        AccountListBox.Enabled = PrintByListCheck.Checked
    End Sub

    Private Sub IncludeSubAccountCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Only the label changes; the flag itself is read again at print time.
        AccountListLabel.Text = If(IncludeSubAccountCheck.Checked, "TK in (cả TK con)", "Tài khoản in")
    End Sub

    ''' <summary>In the account tree the rows go account by account.</summary>
    Private Sub PrintAccountTreeCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Turning the tree on forces sub-accounts on, while turning it off leaves the sub-account
        ' setting as it is.
        If PrintAccountTreeCheck.Checked Then IncludeSubAccountCheck.Checked = True
    End Sub

    ''' <summary>Print: the ledger of the account(s) against the offset account, voucher code, partner and project chosen; or its totals per offset account.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Nothing else is read when BookPeriod returns False.
        If Not BookPeriod(FromDateBox, ToDateBox, PrintDateBox, tu_ngay, den_ngay, NgayCT) Then Return
        Ma_Data1 = AccValue(OffsetCodeLookup) : Ma_Data2 = AccValue(VoucherCodeLookup) : Ma_Data3 = AccValue(GroupCodeLookup) : Ma_Data4 = AccValue(ProjectCodeLookup)
        ' a gathers the argument values in the order the conditions are appended, and w starts as
        ' the account condition taken from either the lookup or the list.
        Dim a As New List(Of Object), w = AccCondition("s.Tk", AccValue(AccountCodeLookup), AccountListBox.Text, PrintByListCheck.Checked, IncludeSubAccountCheck.Checked, a)
        ' An empty condition means no account was chosen.
        If w = "" Then MsgBox("Chưa chọn tài khoản.", MsgBoxStyle.Exclamation) : Return
        ' The offset account is matched by prefix: an entry of 111 becomes the pattern 111% and
        ' also matches 1111 and 1112.
        If Ma_Data1 <> "" Then w &= " AND s.Tk_du LIKE " & AccArg(a, Ma_Data1 & "%")
        ' Voucher code, partner and project are exact matches, and an empty field adds no
        ' condition.
        If Ma_Data2 <> "" Then w &= " AND s.ma_ct = " & AccArg(a, Ma_Data2)
        If Ma_Data3 <> "" Then w &= " AND s.Ma_dtpn = " & AccArg(a, Ma_Data3)
        If Ma_Data4 <> "" Then w &= " AND s.ma_vv = " & AccArg(a, Ma_Data4)
        Ten_BC = If(LanguageOption.SelectedIndex = 1, "LEDGER BY OFFSET ACCOUNT", "SỔ CHI TIẾT TÀI KHOẢN THEO ĐỐI ỨNG")
        ' nt is True only for the second currency option.
        Dim nt = CurrencyOption.SelectedIndex = 1
        ' In the totals style, rows are grouped by s.Tk_du, and the left join keeps offset
        ' accounts that have no row in dmtk.
        If PrintStyleOption.SelectedIndex = 1 Then
            AccReport(Ten_BC, AccPeriod(tu_ngay, den_ngay, NgayCT), AccBalances(tu_ngay, den_ngay, "s.Tk_du", "k.Ten_tk", " LEFT JOIN dmtk k ON k.Tk = s.Tk_du", w, a, nt), BalanceColumns)
            Return
        End If
        ' The tree puts s.Tk ahead of date and number, so each account's rows stay together.
        Dim t = AccLedger(tu_ngay, den_ngay, w, a, nt, ExtraCheck.Checked, If(PrintAccountTreeCheck.Checked, "s.Tk, s.ngay_ct, s.so_ct", "s.ngay_ct, s.so_ct"))
        ' Each entry joins a result column, its heading and a number with pipes.
        Dim cols As New List(Of String) From {"ngay_ct|Ngày|70", "so_ct|Số CT|80", "ma_ct|Loại|40", "dien_giai|Diễn giải|180", "Tk|TK|50", "Tk_du|TK ĐƯ|50", "Ps_no|Phát sinh nợ|85", "Ps_co|Phát sinh có|85"}
        ' The balance column is added only with ExtraCheck, the same flag passed to AccLedger
        ' above.
        If ExtraCheck.Checked Then cols.Add("Du|Số dư|85")
        AccReport(Ten_BC, AccPeriod(tu_ngay, den_ngay, NgayCT), t, cols.ToArray())
    End Sub
End Class
