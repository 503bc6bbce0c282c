Partial Public NotInheritable Class AccountPrintForm7
    ''' <summary>
    ''' InitializeComponent must run first so the designer controls exist before any handler touches
    ''' them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub
    Dim cnm As SqlClient.SqlConnection
    Dim cmdm As SqlClient.SqlCommand
    ''' <summary>
    ''' Choice rebuilds this from scratch on every call, so it only ever holds the condition of the
    ''' latest call.
    ''' </summary>
    Dim strsql As String

    Dim nCommon_Code As String
    Dim nCommon_Value1 As String
    Dim nCommon_Value2 As String
    Dim nCommon_Value3 As String
    Dim nCommon_Code_Key As String

    ''' <summary>
    ''' Until assigned, these hold Date.MinValue, so read them only after the period or date fields
    ''' have been parsed into them.
    ''' </summary>
    Dim ndTu_Ngay_Ct As Date
    Dim ndDen_Ngay_Ct As Date
    Dim ndNgay_In As Date

    Dim ncMa_Kh As String
    Dim ncMa_Kh_ct As String
    ''' <summary>
    ''' ItemCodeLookUp's handler sets this to the chosen item code; when it is empty, that handler
    ''' returns before running any query.
    ''' </summary>
    Dim ncMa_SP As String
    Dim ncMa_SP_CT As String
    Dim ncMa_DV As String
    Dim ncTen_DV As String
    Dim ncMa_NX As String
    Dim ncTen_NX As String
    Dim ncKho As String
    Dim ncTonKho As String

    Dim ncMaNX As String
    Dim ncKHo_CK As String

    Dim ncMatk As String
    Dim ncMadtpn As String
    Dim ncMa_NQ As String
    Dim ncLoai_Tien As String
    Dim nckieu_in As String

    Dim nsTuKyTu As Integer
    Dim nsDenKyTu As Integer
    Dim nsDen_Kh As Integer
    Dim nsTuSoHd As Integer
    Dim nsDenSoHd As Integer
    Dim nsInCatKyTuNhomHH As Boolean
    Dim nsInSoLuong As Boolean
    Dim nsInTheoNhom As Boolean
    Dim ncNhomMa As String
    Dim ncGiaTri As String
    Dim ncKyhieu As String
    Dim ncMau_in As String
    Dim ncMaTBao As String
    ''' <summary>
    ''' These lists start as Nothing; each must be created with New before any Add or read, or the
    ''' call throws NullReferenceException.
    ''' </summary>
    Dim strNhom As List(Of String)
    Dim StrCotTBao As List(Of String)
    Dim intCotTBao As List(Of Integer)

    ' No constructor wires these: the form's WithEvents controls do, through Handles.
    Private Sub AccountPrintForm7_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The store lookup lists each non-empty ma_kho found in Ct once, sorted.
        AccFill(AccountCodeLookUp, SqlAccounts) : AccFill(ItemCodeLookUp, SqlMaterials)
        AccFill(GroupCodeLookUp, "SELECT DISTINCT ma_kho FROM Ct WHERE ma_kho <> '' ORDER BY ma_kho")
        ' Style index 0 makes Cmd_In print the detail ledger, and currency index 0 passes False as
        ' the currency flag to the balance and ledger calls.
        PrintStyleRadio.SelectedIndex = 0 : CurrencyCombo.SelectedIndex = 0 : ModelCombo.SelectedIndex = 0 : GroupCombo.SelectedIndex = 0
        ' With the All boxes checked, Choice adds no store, code-character or group-prefix
        ' condition.
        PrintQuantityCheck.Checked = True : AllStockCheck.Checked = True : AllGroupsCheck.Checked = True : AllGroupCodesCheck.Checked = True
        AccInitPeriod(MonthComboBox, FromDateEdit, ToDateEdit, PrintDateEdit)
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthComboBox.SelectedIndexChanged
        AccSetMonth(MonthComboBox, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    Private Sub PickAccountsButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PickAccountsButton.Click
        AccChoose(AccountListEdit)
        ' The list filter follows whether anything was picked, so an empty pick clears it.
        ByAccountListCheck.Checked = AccountListEdit.Text <> ""
    End Sub

    Private Sub ListAccountsButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListAccountsButton.Click
        AccountListEdit.Text = AccAll()
        ByAccountListCheck.Checked = True
    End Sub

    ''' <summary>The condition of the choice: accounts, store, the code's characters and the item groups (prefixes).</summary>
    Private Function Choice(ByVal a As List(Of Object)) As String
        ' Every part begins with " AND ", so the result appends to an existing WHERE clause. The
        ' values go through AccArg into the list a, so that same list must reach the query that
        ' runs this condition.
        strsql = " AND s.ma_vt <> ''"
        If Not AllAccountsCheck.Checked Then strsql &= AccCondition("s.Tk", AccValue(AccountCodeLookUp), AccountListEdit.Text, ByAccountListCheck.Checked, True, a)
        ' The store filter needs both the All box unchecked and a store actually chosen.
        If Not AllStockCheck.Checked AndAlso AccValue(GroupCodeLookUp) <> "" Then strsql &= " AND s.ma_kho = " & AccArg(a, AccValue(GroupCodeLookUp))
        ' The code-character cut applies only when special characters are on and the all-codes box
        ' is off.
        If SpecialCharsCheck.Checked AndAlso Not AllGroupCodesCheck.Checked Then strsql &= AccCutCondition("s.ma_vt", FirstCharCountEdit.Text, LastCharCountEdit.Text, GroupCodeEdit.Text, SymbolEdit.Text, a)
        Dim groups = {Group1Edit, Group2Edit, Group3Edit, Group4Edit, Group5Edit}
        ' When printing by group, only the group box chosen in GroupCombo is used, and index -1
        ' falls back to the first box. Otherwise all five boxes are used, and blank ones are
        ' dropped after trimming. Example: "A01", " ", "B" and two empty boxes give ["A01", "B"].
        strNhom = If(Opt_InTheoNhom.Checked, {groups(Math.Max(GroupCombo.SelectedIndex, 0))}, groups).Select(Function(g) g.Text.Trim()).Where(Function(g) g <> "").ToList()
        ' With ["A01", "B"], this adds " AND (s.ma_vt LIKE … OR s.ma_vt LIKE …)" with the
        ' arguments "A01%" and "B%". The count check keeps an empty "AND ()" out of the SQL.
        If Not AllGroupsCheck.Checked AndAlso strNhom.Count > 0 Then strsql &= " AND (" & String.Join(" OR ", strNhom.Select(Function(g) "s.ma_vt LIKE " & AccArg(a, g & "%"))) & ")"
        Return strsql
    End Function

    Private Function Summary() As DataTable
        ' A fresh list is needed because Choice appends its arguments to whatever list it
        ' receives.
        Dim a As New List(Of Object), w = Choice(a)
        Return AccBalances(ndTu_Ngay_Ct, ndDen_Ngay_Ct, "s.ma_vt", "v.Ten_vt", " LEFT JOIN dmvt v ON v.Ma_vt = s.ma_vt", w, a, CurrencyCombo.SelectedIndex = 1)
    End Function

    Private Sub Cmd_XemTongHop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_XemTongHop.Click
        ' If BookPeriod returns False, the handler stops before any query runs or the tab changes.
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, ndTu_Ngay_Ct, ndDen_Ngay_Ct, ndNgay_In) Then Return
        SummaryGrid.DataSource = Summary()
        AccGridColumns(SummaryGridView, StockColumns)
        MainTabControl.SelectedTabPage = SecondTabPage
    End Sub

    ''' <summary>The item's rows of the period and its totals: in, out, closing stock, in the currency and the discount.</summary>
    Private Sub ItemCodeLookUp_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ItemCodeLookUp.EditValueChanged
        ncMa_SP = AccValue(ItemCodeLookUp)
        If ncMa_SP = "" OrElse Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, ndTu_Ngay_Ct, ndDen_Ngay_Ct, ndNgay_In) Then Return
        ' The item argument is appended after Choice's arguments, in the same list, matching its
        ' place in the text.
        Dim a As New List(Of Object), w = Choice(a) & " AND s.ma_vt = " & AccArg(a, ncMa_SP)
        DetailGrid.DataSource = AccLedger(ndTu_Ngay_Ct, ndDen_Ngay_Ct, w, a, False, True)
        AccGridColumns(DetailGridView, StockLedgerColumns)
        Dim v = AccQuery("SELECT Ten_vt, Dvt FROM dmvt WHERE Ma_vt = @p0", {ncMa_SP})
        ' If dmvt has no row for the item, both the name and the unit are cleared.
        txt_Madmf12.Text = If(v.Rows.Count > 0, v.Rows(0)(0).ToString(), "") : UnitLabel.Text = If(v.Rows.Count > 0, v.Rows(0)(1).ToString(), "")
        ' The list and condition are rebuilt because the previous list already holds the ledger
        ' query's arguments.
        a = New List(Of Object) : w = Choice(a) & " AND s.ma_vt = " & AccArg(a, ncMa_SP)
        ' Grouping by s.ma_vt under a single-item filter yields that item's totals in Rows(0),
        ' here with the currency flag False.
        Dim t = AccBalances(ndTu_Ngay_Ct, ndDen_Ngay_Ct, "s.ma_vt", "s.ma_vt", "", w, a, False).Rows(0)
        ImportUnitEdit.Text = t("Sl_no").ToString() : ImportEdit.Text = t("Ps_no").ToString()
        ExportUnitEdit.Text = t("Sl_co").ToString() : ExportOutEdit.Text = t("Ps_co").ToString()
        ' Closing value is debit minus credit. For example, Dn_cuoi 1500 and Dc_cuoi 300 give
        ' 1200.
        StockUnitEdit.Text = t("Sl_cuoi").ToString() : StockEdit.Text = (CDec(t("Dn_cuoi")) - CDec(t("Dc_cuoi"))).ToString()
        a = New List(Of Object) : w = Choice(a) & " AND s.ma_vt = " & AccArg(a, ncMa_SP)
        t = AccBalances(ndTu_Ngay_Ct, ndDen_Ngay_Ct, "s.ma_vt", "s.ma_vt", "", w, a, True).Rows(0)
        txt_VndTon_Ck.Text = (CDec(t("Dn_cuoi")) - CDec(t("Dc_cuoi"))).ToString()
        StockDiscountEdit.Text = AccQuery("SELECT ISNULL(SUM(chiet_khau), 0) FROM v_so_cai s WHERE s.ngay_ct >= " & AccArg(a, ndTu_Ngay_Ct) & " AND s.ngay_ct <= " & AccArg(a, ndDen_Ngay_Ct) & w, a).Rows(0)(0).ToString()
        MainTabControl.SelectedTabPage = ThirdTabPage
    End Sub

    ''' <summary>Print: the items' ledger (Sổ chi tiết) or their stock summary, as a report or into Excel.</summary>
    Private Sub Cmd_In_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_In.Click
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, ndTu_Ngay_Ct, ndDen_Ngay_Ct, ndNgay_In) Then Return
        ' Print style index 0 selects the detail ledger; any other index selects the stock
        ' summary.
        Dim a As New List(Of Object), w = Choice(a), detail = PrintStyleRadio.SelectedIndex = 0
        ' When printing by group, the ledger is ordered by item first, so each item's rows stay
        ' together.
        Dim t = If(detail, AccLedger(ndTu_Ngay_Ct, ndDen_Ngay_Ct, w, a, CurrencyCombo.SelectedIndex = 1, False, If(Opt_InTheoNhom.Checked, "s.ma_vt, s.ngay_ct, s.so_ct", "s.ngay_ct, s.so_ct")), Summary())
        If ExportCheck.Checked Then
            ' The export name follows the mode: the item ledger or the in-out-stock summary.
            AccExcel(Nothing, t, If(detail, "SoChiTietVatTu", "TongHopNhapXuatTon"))
        Else
            ' The title and the column set both follow the mode, and the quantity box is passed on
            ' to AccColumns.
            AccReport(If(detail, "SỔ CHI TIẾT VẬT TƯ HÀNG HOÁ", "BẢNG TỔNG HỢP NHẬP XUẤT TỒN"), AccPeriod(ndTu_Ngay_Ct, ndDen_Ngay_Ct, ndNgay_In), t, AccColumns(If(detail, StockLedgerColumns, StockColumns), PrintQuantityCheck.Checked))
        End If
    End Sub
End Class
