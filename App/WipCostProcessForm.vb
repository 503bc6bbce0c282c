' Reprices the period's issues of chosen stock accounts in table Ct at a weighted average cost.
' Choosing a month fills the from/to dates through AccSetMonth. The account buttons build the
' comma-separated list that the process button splits. Processing goes account by account, groups
' Ct lines by item (or item and store), and writes each group's average onto its period credit
' lines.
Imports System.Data.SqlClient

Public NotInheritable Class WipCostProcessForm
    Dim cnExcel As SqlConnection
    Dim cmd As SqlCommand
    Dim sKHOA, s_Ma_Kho_Thanh_pham, s_NHOM_KH, s_NguonGoc As String
    ''' <summary>
    ''' Loop variable of the processing run; it holds whichever listed account is being priced, not
    ''' only 154.
    ''' </summary>
    Dim sTK_154 As String
    Dim i_CoMa_Hang As Long
    ''' <summary>
    ''' Set by BookPeriod at the start of each run and passed as query parameters.
    ''' </summary>
    Dim dDen_ngay, dTu_ngay As Date
    Dim sTinhtrang_Xuly As String
    Dim sType As String
    ''' <summary>
    ''' Trimmed, non-empty account codes of the last run; their order drives the outer progress bar.
    ''' </summary>
    Dim str_saveThamSo As List(Of String)

    Public Sub New()
        InitializeComponent()
        ' Handlers are wired before Load, so the month index set in Load already fills the date
        ' edits.
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf txt_thang_SelectedIndexChanged
        AddHandler MonthComboBox.KeyDown, AddressOf Control_KeyPress
        AddHandler ExitButton.Click, AddressOf Cmd_Thoat_Click
        AddHandler ProcessButton.Click, AddressOf Cmd_XuLy_Click
        AddHandler ProgressBar.Enter, AddressOf Prg_Enter
        AddHandler FromDateEdit.KeyDown, AddressOf txt_Tu_ngay_KeyDown
        AddHandler ToDateEdit.KeyDown, AddressOf txt_Den_ngay_KeyDown
        AddHandler SelectAccountButton.Click, AddressOf Cmd_ChonTaiKhoan_Click
        AddHandler SelectAllAccountsButton.Click, AddressOf Cmd_ChonAllTK_Click
        AddHandler ProgressBar01.Enter, AddressOf Prg01_Enter
        AddHandler SelectAccount157Button.Click, AddressOf Cmd_chon_157_Click
        AddHandler SelectAccount156Button.Click, AddressOf Cmd_chon_156_Click
        AddHandler SelectAccount155Button.Click, AddressOf Cmd_chon_155_Click
        AddHandler SelectAccount153Button.Click, AddressOf Cmd_chon_153_Click
        AddHandler SelectAccount152Button.Click, AddressOf Cmd_chon_152_Click
    End Sub

    Private Sub WipCostProcessForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        CurrencyRadioGroup.SelectedIndex = 0
        ' The combo is zero-based: a March Von_bang_ngay gives index 2.
        MonthComboBox.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    Private Sub txt_thang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthComboBox, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub Control_KeyPress(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub txt_Tu_ngay_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub txt_Den_ngay_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub Cmd_Thoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub Prg_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' A progress bar that takes focus hands it on to the process button.
        ProcessButton.Focus()
    End Sub

    Private Sub Prg01_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ProcessButton.Focus()
    End Sub

    Private Sub Cmd_ChonTaiKhoan_Click(ByVal sender As Object, ByVal e As EventArgs)
        AccChoose(AccountCodeEdit)
    End Sub

    Private Sub Cmd_ChonAllTK_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Same five codes as the single-account buttons, replacing any list typed before.
        AccountCodeEdit.Text = "152,153,155,156,157"
    End Sub

    ''' <summary>The account of the button (its text) joins the list.</summary>
    Private Sub Cmd_chon_152_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' With empty text the result is "153"; with "152 " it is "152,153". Repeats are not
        ' filtered.
        AccountCodeEdit.Text = If(AccountCodeEdit.Text.Trim() = "", "", AccountCodeEdit.Text.Trim() & ",") & CType(sender, Control).Text
    End Sub

    Private Sub Cmd_chon_153_Click(ByVal sender As Object, ByVal e As EventArgs)
        Cmd_chon_152_Click(sender, e)
    End Sub

    Private Sub Cmd_chon_155_Click(ByVal sender As Object, ByVal e As EventArgs)
        Cmd_chon_152_Click(sender, e)
    End Sub

    Private Sub Cmd_chon_156_Click(ByVal sender As Object, ByVal e As EventArgs)
        Cmd_chon_152_Click(sender, e)
    End Sub

    Private Sub Cmd_chon_157_Click(ByVal sender As Object, ByVal e As EventArgs)
        Cmd_chon_152_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Prices the period's issues (credits) of each stock account listed, item by item (and store by store when asked), at the
    ''' period's weighted average: the stock before the period and the period's receipts (debits), value over quantity. The
    ''' costs that they go to (621, 154, 632 ...) then carry that price. Refused without an account.
    ''' </summary>
    Private Sub Cmd_XuLy_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Either check failing ends the run before anything is read or written.
        If Not BookPeriod(FromDateEdit, ToDateEdit, Nothing, dTu_ngay, dDen_ngay, Nothing) OrElse Not BookAccount(AccountCodeEdit.Text.Trim()) Then Return
        ' Index 1 of the radio group selects the tien_nt column, otherwise so_tien; n sums the
        ' counts AccExec returns.
        Dim v = If(CurrencyRadioGroup.SelectedIndex = 1, "tien_nt", "so_tien"), key = If(MultiWarehouseCheck.Checked, "ma_vt, ISNULL(ma_kho, '')", "ma_vt"), n = 0
        str_saveThamSo = AccountCodeEdit.Text.Split(","c).Select(Function(x) x.Trim()).Where(Function(x) x <> "").ToList()
        For Each sTK_154 In str_saveThamSo
            ' Debits add and credits subtract, but credits count only before the period, so each
            ' group holds opening stock plus receipts up to the end date. When grouped by store,
            ' MAX(ma_kho) is that group's store.
            Dim t = AccQuery("SELECT ma_vt, SUM(CASE WHEN tk_no LIKE @p0 THEN so_luong ELSE -so_luong END), SUM(CASE WHEN tk_no LIKE @p0 THEN " & v & " ELSE -" & v & " END), MAX(ISNULL(ma_kho, '')) FROM Ct" &
                " WHERE ISNULL(ma_vt, '') <> '' AND (tk_no LIKE @p0 OR tk_co LIKE @p0) AND (ngay_ct < @p1 OR ngay_ct <= @p2 AND tk_no LIKE @p0) GROUP BY " & key, {sTK_154 & "%", dTu_ngay, dDen_ngay})
            For Each r As DataRow In t.Rows
                ' Zero or negative quantity skips the group and the division. Example: 10 units
                ' worth 1,000 plus receipts of 30 units worth 5,000 give 40 units and 6,000, an
                ' average of 150, so an issue of 4 units becomes 600. Parameters map by position;
                ' @p3 is used only per store.
                If CDec(r(1)) > 0 Then n += AccExec("UPDATE Ct SET " & v & " = ROUND(so_luong * @p0, 0) WHERE tk_co LIKE @p1 AND ma_vt = @p2 AND ngay_ct >= @p4 AND ngay_ct <= @p5" & If(MultiWarehouseCheck.Checked, " AND ISNULL(ma_kho, '') = @p3", ""),
                    CDec(r(2)) / CDec(r(1)), sTK_154 & "%", r(0), r(3), dTu_ngay, dDen_ngay)
                ' Shows the share of groups done for the current account.
                ProgressBar01.Position = CInt(100 * (t.Rows.IndexOf(r) + 1) / t.Rows.Count)
            Next
            ProgressBar.Position = CInt(100 * (str_saveThamSo.IndexOf(sTK_154) + 1) / str_saveThamSo.Count)
        Next
        sTinhtrang_Xuly = n & " dòng xuất đã tính giá" : ProcessLabel.Text = sTinhtrang_Xuly
    End Sub

End Class
