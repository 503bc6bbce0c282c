Public NotInheritable Class ReportPrintForm6
    Public Sub New()
        InitializeComponent()
        ' These handlers are attached only after InitializeComponent, because that call creates
        ' the controls, and attaching a handler to a control that is still Nothing throws.
        AddHandler Me.FormClosed, AddressOf ReportPrintForm6_FormClosed
        AddHandler Me.KeyDown, AddressOf ReportPrintForm6_KeyDown
        AddHandler Me.Load, AddressOf ReportPrintForm6_Load
        AddHandler ButtonExit.Click, AddressOf ButtonExit_Click
        AddHandler ButtonPrint.Click, AddressOf ButtonPrint_Click
        AddHandler ComboMonth.SelectionChanged, AddressOf ComboMonth_SelectionChanged
        AddHandler ComboDealer.KeyDown, AddressOf ComboDealer_KeyDown
        AddHandler ComboContract.KeyDown, AddressOf ComboContract_KeyDown
        AddHandler ProgressBar.ValueChanged, AddressOf ProgressBar_ValueChanged
        AddHandler OptionSetMultiple.ValueChanged, AddressOf OptionSetMultiple_ValueChanged
    End Sub


#Region "Khai Bao bien private"
    Private ConNhap As ADODB.Connection
    Private SQL, Ngon_ngu, Main_Language, ReportDate, Madvcs, Madvqlcp, Sqlthang, MaNgoaiTe As String
    Private Sqlngay As String
    Private Thang_an_dinh, Thang_an_dinh_Den, Tu_Thang As String
    Private Rd_Kq As ADODB.Recordset
    Private Rd As ADODB.Recordset
    Private So_Luong_Dong_Max As Long
    Private Tyle_Pb As Double
    Private So_Cot_Bdsl, Phan_tram_km, Phan_tram_Kmb, Bdsl_Km, SL_Km, So_Tien, Ty_Gia As Double
    Private Tungay, DenNgay, NgayInPhieu As Date
    ''' <summary>
    ''' VB array sizes are upper bounds, so this holds 17 names (indices 0 to 16), while
    ''' lstFieldText holds 20 (0 to 19).
    ''' </summary>
    Private LstFieldName(16) As String
    Private lstFieldText(19) As String
    Private Ma_Ngoai_Te, Tk_Co_Tra_Truoc As String
#End Region
#Region "Khai bao  cac bien : neu dung sw.ChosseReport(ReportDate,Madvcs,'class truyen',frmbaocao,dt_sub,LstFieldName,lstFieldText)"
    Dim MaXn As String
    Dim Ma_Dt, So_Hop_Dong, Ma_Tk As String
    Dim Myvalue As DialogResult
#End Region
    Private xlApp As Microsoft.Office.Interop.Excel.Application

    Private Sub ReportPrintForm6_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' The combos are filled first, then their selection is cleared, so no account, partner or
        ' contract is chosen until the user picks one. Setting OptionSetMultiple to 1 selects all
        ' contracts.
        ft.Lookup(ComboAccount, SqlAccounts) : ft.Lookup(ComboDealer, SqlPartners)
        ft.Lookup(ComboContract, "SELECT So_hop_dong FROM Vc_hop_dong UNION SELECT so_hop_dong FROM Ct WHERE so_hop_dong <> '' ORDER BY 1")
        ComboAccount.SelectedIndex = -1 : ComboDealer.SelectedIndex = -1 : ComboContract.SelectedIndex = -1
        OptionSetMultiple.CheckedIndex = 1 : OptionSetLanguage.CheckedIndex = 0 : OptionSetCurrency.CheckedIndex = 0
        ' The index is zero-based, so if G.Von_bang_ngay falls in March, index 2 is selected. The
        ' SelectionChanged handler then fills the date range with 1 March to 31 March of that
        ' year.
        ComboMonth.SelectedIndex = G.Von_bang_ngay.Month - 1
        DateTimePrintDate.Value = Today
    End Sub

    Private Sub ReportPrintForm6_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        ' The connection is closed here only when it has been set.
        If ConNhap IsNot Nothing Then ConNhap.Close()
    End Sub

    Private Sub ReportPrintForm6_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    Private Sub ButtonExit_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub ComboMonth_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The index is -1 when the selection is cleared. Without this check, New Date would get
        ' month 0 and throw.
        If ComboMonth.SelectedIndex < 0 Then Return
        ' The year always comes from G.Von_bang_ngay. For index 1 in 2024, the range starts on 1
        ' Feb; AddMonths(1) gives 1 Mar, and AddDays(-1) gives 29 Feb as the last day.
        Tungay = New Date(G.Von_bang_ngay.Year, ComboMonth.SelectedIndex + 1, 1)
        DateTimeFromDate.Value = Tungay : DateTimeToDate.Value = Tungay.AddMonths(1).AddDays(-1)
    End Sub

    Private Sub ComboDealer_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Delete clears the value, so V returns "" and the Print handler adds no partner filter.
        If e.KeyCode = Keys.Delete Then ComboDealer.Value = Nothing
    End Sub

    Private Sub ComboContract_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Delete Then ComboContract.Value = Nothing
    End Sub

    Private Sub ProgressBar_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' This forces an immediate repaint, so the new value shows while the Print handler is
        ' still running on the UI thread.
        ProgressBar.Refresh()
    End Sub

    ''' <summary>One contract: it may be chosen; all contracts: each goes on its line.</summary>
    Private Sub OptionSetMultiple_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' CheckedIndex 0 means a single contract; only then can a contract be picked.
        ComboContract.Enabled = OptionSetMultiple.CheckedIndex = 0
    End Sub

    Private Shared Function V(ByVal c As Infragistics.Win.UltraWinGrid.UltraCombo) As String
        ' A Nothing value becomes "", and the text is trimmed, so a blank selection counts as
        ' empty.
        Return If(c.Value, "").ToString().Trim()
    End Function

    ''' <summary>Print: each contract's opening balance, movements and closing balance on the account, for the partner chosen; to Excel when asked.</summary>
    Private Sub ButtonPrint_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' .Date drops the time of day, so the period compares whole days.
        Tungay = DateTimeFromDate.Value.Date : DenNgay = DateTimeToDate.Value.Date : NgayInPhieu = DateTimePrintDate.Value.Date
        ' With all contracts selected, So_Hop_Dong stays "", so no contract filter is added.
        Ma_Tk = V(ComboAccount) : Ma_Dt = V(ComboDealer) : So_Hop_Dong = If(OptionSetMultiple.CheckedIndex = 0, V(ComboContract), "")
        ' The same list a goes to each AccArg call and to AccBalances, so the argument values stay
        ' in step with the condition text. The so_hop_dong <> '' test keeps only rows that carry a
        ' contract.
        Dim a As New List(Of Object), w = AccCondition("s.Tk", Ma_Tk, "", False, True, a) & " AND s.so_hop_dong <> ''"
        ' This check comes after the condition is built but before any query runs.
        If Ma_Tk = "" Then MsgBox("Chưa chọn tài khoản.", MsgBoxStyle.Exclamation) : Return
        If Ma_Dt <> "" Then w &= " AND s.Ma_dtpn = " & AccArg(a, Ma_Dt)
        If So_Hop_Dong <> "" Then w &= " AND s.so_hop_dong = " & AccArg(a, So_Hop_Dong)
        ' Balances are grouped by contract, and the partner name comes from a LEFT JOIN. The last
        ' argument is True when OptionSetCurrency index 1 is chosen.
        Dim t = AccBalances(Tungay, DenNgay, "s.so_hop_dong", "d.Ten_dtpn", " LEFT JOIN dmdtpn d ON d.Ma_dtpn = s.Ma_dtpn", w, a, OptionSetCurrency.CheckedIndex = 1)
        ' The bar jumps to 100 only after AccBalances returns.
        ProgressBar.Value = 100
        ' Excel export ends the handler here, so no on-screen report is built.
        If CheckExportExcel.Checked Then AccExcel(xlApp, t, "cong_no_hop_dong") : Return
        ' Language index 1 gives the English title; any other index gives the Vietnamese one.
        AccReport(If(OptionSetLanguage.CheckedIndex = 1, "DEBTS BY CONTRACT", "TỔNG HỢP CÔNG NỢ THEO HỢP ĐỒNG"), AccPeriod(Tungay, DenNgay, NgayInPhieu, "   TK " & Ma_Tk), t, BalanceColumns)
    End Sub
End Class
