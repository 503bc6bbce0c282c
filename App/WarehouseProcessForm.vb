''' <summary>
''' Prices warehouse issues for inventory items using a weighted average and writes the result back
''' onto the issue lines. On load, the form fills the month list, sets the period and preselects all
''' five stock accounts. The account buttons edit the comma-separated list in AccountCodeEdit.
''' ProcessButton_Click reads that list, the period dates (stored in the ngayLV and Ngayclv fields)
''' and the option boxes, then groups the ledger rows and updates each issue row.
''' </summary>
Public NotInheritable Class WarehouseProcessForm
    Dim StrMaKho, strSoCT, StrMa_cb As String

    Dim ngayLV As Date
    Dim Ngayclv As Date

    Dim Ma_lh_min, Ma_lh_max, sBrand, sDay, sDay2 As String
    Dim iCal As Integer
    Dim Chophep_XL_Mathang_2Lan As Boolean

    Public Sub New()
        InitializeComponent()
        AddHandler SelectButton157.Click, AddressOf SelectButton157_Click
        AddHandler SelectButton156.Click, AddressOf SelectButton156_Click
        AddHandler SelectAllAccountsButton.Click, AddressOf SelectAllAccountsButton_Click
        AddHandler SelectButton155.Click, AddressOf SelectButton155_Click
        AddHandler Cmd_chon_153.Click, AddressOf Cmd_chon_153_Click
        AddHandler SelectButton152.Click, AddressOf SelectButton152_Click
        AddHandler SelectEachAccountButton.Click, AddressOf SelectEachAccountButton_Click
        AddHandler txt_thang.SelectedIndexChanged, AddressOf txt_thang_SelectedIndexChanged
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler ProcessButton.Click, AddressOf ProcessButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub


    Private Sub WarehouseProcessForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Months are added as two-digit strings "01" to "12" before AccInitPeriod is given the
        ' month box.
        txt_thang.Properties.Items.AddRange(Enumerable.Range(1, 12).Select(Function(m) CObj(m.ToString("00"))).ToArray())
        AccInitPeriod(txt_thang, FromDateEdit, ToDateEdit, New TextBox())
        txt_LoaiTien.SelectedIndex = 0
        ' Starts with every stock account chosen.
        SelectAllAccountsButton_Click(Me, e)
    End Sub

    Private Sub txt_thang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(txt_thang, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub AddAccount(ByVal tk As String)
        ' Adds a code only if the list doesn't already hold it, so "152" plus 153 gives "152,153"
        ' and a second 152 changes nothing. Empty text takes the code alone, with no leading
        ' comma.
        If Not AccountCodeEdit.Text.Split(","c).Contains(tk) Then AccountCodeEdit.Text = If(AccountCodeEdit.Text = "", tk, AccountCodeEdit.Text & "," & tk)
    End Sub

    Private Sub SelectButton152_Click(ByVal sender As Object, ByVal e As EventArgs)
        AddAccount("152")
    End Sub

    Private Sub Cmd_chon_153_Click(ByVal sender As Object, ByVal e As EventArgs)
        AddAccount("153")
    End Sub

    Private Sub SelectButton155_Click(ByVal sender As Object, ByVal e As EventArgs)
        AddAccount("155")
    End Sub

    Private Sub SelectButton156_Click(ByVal sender As Object, ByVal e As EventArgs)
        AddAccount("156")
    End Sub

    Private Sub SelectButton157_Click(ByVal sender As Object, ByVal e As EventArgs)
        AddAccount("157")
    End Sub

    Private Sub SelectAllAccountsButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        AccountCodeEdit.Text = "152,153,155,156,157"
    End Sub

    Private Sub SelectEachAccountButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        AccountCodeEdit.Text = ""
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Sends Tab so focus moves past the progress bar instead of resting on it.
        SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>
    ''' The month's issue price of each item (per warehouse, or across all): (opening value + receipts, the purchase
    ''' costs shared onto them without quantity included) / (opening quantity + receipts quantity), written on the
    ''' month's issues of the accounts chosen (foreign currency too when asked); the warehouses listed as not
    ''' processed are left; the issues of an item with no stock are cleared if asked. No account, or a locked month, is refused. WarehouseTransferForm runs it too (mm).
    ''' </summary>
    Friend Sub ProcessButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Trims each code and drops blanks, so "152, ,153" gives two accounts and an empty box
        ' gives none.
        Dim accounts = AccountCodeEdit.Text.Split(","c).Select(Function(a) a.Trim()).Where(Function(a) a <> "").ToList()
        ' The query and the opening-balance cutoff below rely on ngayLV as the period start and
        ' Ngayclv as its end.
        If Not BookPeriod(FromDateEdit, ToDateEdit, Nothing, ngayLV, Ngayclv, Nothing) Then Return
        If accounts.Count = 0 Then MsgBox("Chưa chọn tài khoản kho.", MsgBoxStyle.Exclamation) : Return
        If MonthLocked(Ngayclv) Then MsgBox("Tháng đã khóa.", MsgBoxStyle.Exclamation) : Return
        ' Blank entries are dropped, so rows with no warehouse (read as '') are never skipped.
        Dim skip = UnprocessedWarehouseEdit.Text.Split(","c).Select(Function(k) k.Trim()).Where(Function(k) k <> "").ToList()
        Dim args As New List(Of Object) From {ngayLV, Ngayclv}
        ' Takes every row up to the period end, not just the period, so opening balances can be
        ' rebuilt from history. @p1 is Ngayclv because the arguments are numbered from zero.
        Dim rows = AccQuery("SELECT Id, Tk, ma_vt, ISNULL(ma_kho, '') AS ma_kho, ngay_ct, Sl_no, Sl_co, Ps_no, Ps_co, Ps_no_nt, Ps_co_nt FROM v_so_cai WHERE ngay_ct <= @p1 AND ma_vt IS NOT NULL AND ma_vt <> ''" &
                            AccCondition("Tk", "", String.Join(",", accounts), True, True, args), args)
        ' With AllWarehousesOption checked the key is the item alone ("VT01|"); otherwise it is
        ' item and warehouse ("VT01|K1").
        Dim groups = rows.Rows.Cast(Of DataRow)().Where(Function(r) Not skip.Contains(CStr(r("ma_kho")))).GroupBy(Function(r) CStr(r("ma_vt")) & "|" & If(AllWarehousesOption.Checked, "", CStr(r("ma_kho"))))
        ' Maximum is at least 1 so an empty run still gives a valid bar.
        ProgressBar.Properties.Maximum = Math.Max(groups.Count(), 1) : ProgressBar.Position = 0
        iCal = 0
        For Each g In groups
            ' Rows before the period count as debit minus credit, giving the opening balance.
            ' Period rows count only when they have a debit quantity or amount, so cost-only lines
            ' raise value without adding quantity.
            Dim inn = g.Where(Function(r) CDate(r("ngay_ct")) < ngayLV OrElse CDec(r("Sl_no")) <> 0 OrElse CDec(r("Ps_no")) <> 0).ToList()
            ' Example: opening 10 units worth 1,000 plus a receipt of 5 worth 600 gives qty 15 and
            ' value 1,600.
            Dim qty = inn.Sum(Function(r) CDec(r("Sl_no")) - If(CDate(r("ngay_ct")) < ngayLV, CDec(r("Sl_co")), 0D))
            Dim value = inn.Sum(Function(r) CDec(r("Ps_no")) - If(CDate(r("ngay_ct")) < ngayLV, CDec(r("Ps_co")), 0D))
            Dim valueNt = inn.Sum(Function(r) CDec(r("Ps_no_nt")) - If(CDate(r("ngay_ct")) < ngayLV, CDec(r("Ps_co_nt")), 0D))
            ' Xóa số liệu xử lý cũ: an item with no stock to price from has its issues cleared (priced at 0).
            If qty <= 0 AndAlso DeletePackageOption.Checked Then qty = 1 : value = 0 : valueNt = 0
            ' When qty stays at or below zero, the group's issues are left unchanged.
            If qty > 0 Then
                ' Only issues dated within the period are rewritten. An issue of 3 in the example
                ' gets 3 × 1,600 / 15 = 320.
                For Each r In g.Where(Function(x) CDate(x("ngay_ct")) >= ngayLV AndAlso CDec(x("Sl_co")) <> 0)
                    ' Amounts are rounded to whole units and foreign currency to 2 decimals.
                    ' tien_nt is written only when ProcessUsdOption is checked.
                    AccExec("UPDATE Ct SET so_tien = ROUND(@p0, 0)" & If(ProcessUsdOption.Checked, ", tien_nt = ROUND(@p2, 2)", "") & " WHERE Id = @p1", CDec(r("Sl_co")) * value / qty, r("Id"), CDec(r("Sl_co")) * valueNt / qty)
                    iCal += 1
                Next
            End If
            ProgressBar.Position += 1
        Next
        ' The count includes issues set to zero by the clearing option.
        MsgBox("Đã tính giá xuất cho " & iCal & " dòng xuất kho.", MsgBoxStyle.Information)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
