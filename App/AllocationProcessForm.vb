Imports System.Data.SqlClient


''' <summary>
''' Allocation form. The Designer partial declares the month picker, mode options and buttons.
''' </summary>
Public NotInheritable Class AllocationProcessForm
#Region "Khai khao bien cuc bo trong Form"

    Private Command As SqlCommand
    Private Connection As SqlConnection
    Private Adapter As SqlDataAdapter

    Private Table As DataTable
    Private StateFlag As Boolean
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub AllocationProcessForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        MonthEdit.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    Private Sub MonthEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MonthEdit.KeyDown
        AccEnterTab(e)
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseButton.Click
        Close()
    End Sub

    ''' <summary>Allocates 621, 622 and 627 of the month (of each month from January when asked) to the costing objects.</summary>
    Private Sub ProcessButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ProcessButton.Click
        PbMonths(MonthEdit, Opt_XuLyLTNhieuThang.Checked, {AllocationMode621, AllocationMode622, AllocationMode627}, Opt_Xoa_Madtgt.Checked, ProgressBar, If(MergeByAccountCheck.Checked, PbAccounts, Nothing), QuantityRatioCheck.Checked)
    End Sub
End Class

''' <summary>
''' Cost allocation shared by the allocation forms: the balance of an account in a period (debits less credits in Ct)
''' carried to another account, per costing object (Dm_dtgt, Ct.ma_dtgt) or in proportion to the objects' direct
''' material cost (621), written as allocation vouchers (ma_ct PB) on the period's last day.
''' </summary>
Friend Module CostAllocation
    Friend Const PbCode As String = "PB"
    Friend ReadOnly PbAccounts As String() = {"621", "622", "627"}

    ''' <summary>The choices of a 621/622/627 option group: carried per object, allocated by 621, or left.</summary>
    Friend Sub PbItems(ParamArray groups As DevExpress.XtraEditors.RadioGroup())
        For Each g In groups
            g.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Tập hợp trực tiếp theo đối tượng"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Phân bổ theo chi phí NVL trực tiếp"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Không phân bổ")})
            g.SelectedIndex = 0
        Next
    End Sub

    ''' <summary>The costing account that allocations debit: AllocationEditForm's setting, 154 by default.</summary>
    Friend Function PbDebit() As String
        Dim tk = FGetSetting(SetDB, "Tk_154")
        Return If(tk = "", "154", tk)
    End Function

    ''' <summary>The cost accounts that allocations take, in their order: AllocationEditForm's settings (Dstk_ChiPhi; Stt_Pb621, Stt_Pb622, Stt_Pb627), by default 621, 622, 627.</summary>
    Friend Function PbOrder() As String()
        Dim list = FGetSetting(SetDB, "Dstk_ChiPhi").Split(","c, ";"c).Select(Function(s) s.Trim()).ToArray()
        Return PbAccounts.Where(Function(a) list.Contains(a) OrElse list.All(Function(s) s = "")).OrderBy(Function(a) Val(FGetSetting(SetDB, "Stt_Pb" & a))).ToArray()
    End Function

    Friend Function PbMonth(ByVal month As ComboBox) As Date
        Return New Date(G.Von_bang_ngay.Year, Math.Max(month.SelectedIndex, 0) + 1, 1)
    End Function

    ''' <summary>Debits less credits of the accounts under acct in the period, per costing object, account and source voucher (so_ct, its description Dg).</summary>
    Private Function PbBalances(ByVal d1 As Date, ByVal d2 As Date, ByVal acct As String) As DataTable
        Return AccQuery("SELECT ma_dtgt, Tk, so_ct, Dg, SUM(v) AS Du FROM (SELECT COALESCE(ma_dtgt, '') AS ma_dtgt, tk_no AS Tk, so_ct, COALESCE(dien_giai, '') AS Dg, so_tien AS v FROM Ct WHERE tk_no LIKE @p0 AND ngay_ct >= @p1 AND ngay_ct <= @p2" &
                        " UNION ALL SELECT COALESCE(ma_dtgt, ''), tk_co, so_ct, COALESCE(dien_giai, ''), -so_tien FROM Ct WHERE tk_co LIKE @p0 AND ngay_ct >= @p1 AND ngay_ct <= @p2) x GROUP BY ma_dtgt, Tk, so_ct, Dg ORDER BY Tk, ma_dtgt", {acct & "%", d1, d2})
    End Function

    Private Sub PbLine(ByVal d As Date, ByVal debit As String, ByVal credit As String, ByVal obj As String, ByVal v As Decimal, Optional ByVal text As String = Nothing)
        AccExec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, dien_giai, tk_no, tk_co, ma_dtgt, so_tien) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)",
                PbCode, PbCode & d.ToString("MMyy"), d, If(text, "Kết chuyển " & credit & " sang " & debit), debit, credit, If(obj = "", Nothing, obj), v)
    End Sub

    ''' <summary>Deletes the period's lines of the allocation of the cost accounts (PbOrder) to the costing account (PbDebit or the one given), to allocate it again.</summary>
    Friend Sub PbClear(ByVal d1 As Date, ByVal d2 As Date, Optional ByVal debit As String = Nothing)
        For Each a In PbOrder()
            AccExec("DELETE FROM Ct WHERE ma_ct = @p0 AND tk_no = @p1 AND tk_co LIKE @p2 AND ngay_ct >= @p3 AND ngay_ct <= @p4", PbCode, If(debit, PbDebit()), a & "%", d1, d2)
        Next
    End Sub

    ''' <summary>Carries the balance of credit's accounts to debit: per costing object (lines without one stay) or per account alone; with ownText a line per source voucher, under its description. Gives the lines written.</summary>
    Friend Function PbTransfer(ByVal d1 As Date, ByVal d2 As Date, ByVal debit As String, ByVal credit As String, ByVal byObject As Boolean, Optional ByVal ownText As Boolean = False) As Integer
        Dim n = 0
        For Each g In PbBalances(d1, d2, credit).Rows.Cast(Of DataRow)().GroupBy(Function(r) If(byObject, CStr(r("ma_dtgt")), "") & "|" & CStr(r("Tk")) & If(ownText, "|" & CStr(r("so_ct")) & "|" & CStr(r("Dg")), ""))
            Dim p = g.Key.Split("|"c), v = g.Sum(Function(r) CDec(r("Du")))
            If v = 0 OrElse (byObject AndAlso p(0) = "") Then Continue For
            PbLine(d2, debit, p(1), p(0), v, If(ownText, CStr(g.First()("Dg")), Nothing)) : n += 1
        Next
        Return n
    End Function

    ''' <summary>Allocates the balance of acct's accounts to the costing objects in proportion to a basis (object, weight), by default their direct material cost (621 debits) of the period; refuses without one.</summary>
    Friend Function PbAllocate(ByVal d1 As Date, ByVal d2 As Date, ByVal debit As String, ByVal acct As String, Optional ByVal basis As DataTable = Nothing) As Integer
        If basis Is Nothing Then basis = PbBasis(d1, d2)
        Dim n = 0
        For Each g In PbBalances(d1, d2, acct).Rows.Cast(Of DataRow)().GroupBy(Function(r) CStr(r("Tk")))
            Dim v = g.Sum(Function(r) CDec(r("Du")))
            If v = 0 Then Continue For
            Dim k = PbSplit(d2, debit, g.Key, v, basis)
            If k = 0 Then Return n
            n += k
        Next
        Return n
    End Function

    ''' <summary>The basis by quantity and rate: each costing object's finished quantities of the month (Sl_thanh_pham) times its products' ratios (Ty_le_ytcp without a partner).</summary>
    Friend Function PbQuantities(ByVal d1 As Date) As DataTable
        Return AccQuery("SELECT s.Ma_dtgt, SUM(s.So_luong * t.Ty_le) AS v FROM Sl_thanh_pham s JOIN Ty_le_ytcp t ON t.Thang = s.Thang AND t.Ma_vt = s.Ma_vt AND t.Ma_dtpn = '' WHERE s.Thang = @p0 GROUP BY s.Ma_dtgt ORDER BY s.Ma_dtgt", {d1.ToString("yyyyMM")})
    End Function

    ''' <summary>The costing objects' direct material cost (621 debits) of the period: the default basis.</summary>
    Friend Function PbBasis(ByVal d1 As Date, ByVal d2 As Date) As DataTable
        Return AccQuery("SELECT ma_dtgt, SUM(so_tien) AS v FROM Ct WHERE tk_no LIKE @p0 AND ma_dtgt <> '' AND ma_ct <> @p1 AND ngay_ct >= @p2 AND ngay_ct <= @p3 GROUP BY ma_dtgt ORDER BY ma_dtgt", {"621%", PbCode, d1, d2})
    End Function

    ''' <summary>Writes amount from credit to debit split over the basis's objects (object, weight), the last taking what rounding leaves; refuses an empty basis.</summary>
    Friend Function PbSplit(ByVal d As Date, ByVal debit As String, ByVal credit As String, ByVal amount As Decimal, ByVal basis As DataTable) As Integer
        Dim total = basis.Rows.Cast(Of DataRow)().Sum(Function(r) CDec(r(1))), rest = amount
        If PbNoBasis(basis, credit) Then Return 0
        For i = 0 To basis.Rows.Count - 1
            Dim part = If(i = basis.Rows.Count - 1, rest, Math.Round(amount * CDec(basis.Rows(i)(1)) / total, 0))
            PbLine(d, debit, credit, CStr(basis.Rows(i)(0)), part) : rest -= part
        Next
        Return basis.Rows.Count
    End Function

    ''' <summary>Refuses a basis (object, weight) that weighs nothing, naming the account to allocate; True when refused.</summary>
    Friend Function PbNoBasis(ByVal basis As DataTable, ByVal credit As String) As Boolean
        If basis.Rows.Cast(Of DataRow)().Sum(Function(r) CDec(r(1))) <> 0 Then Return False
        MsgBox("Chưa có tiêu thức (chi phí NVL trực tiếp 621 hay hệ số) theo đối tượng giá thành để phân bổ TK " & credit & ".", MsgBoxStyle.Exclamation) : Return True
    End Function

    ''' <summary>The cost accounts (PbOrder) of the period to 154, each as its option group (modes of 621, 622, 627) says: 0 per object (per account for those merged), 1 by 621 (or the basis given), 2 left; refuses, before anything is deleted or written, an account to split (with lines in the period) without a basis; first deletes the period's allocation when asked.</summary>
    Friend Function PbRun(ByVal d1 As Date, ByVal d2 As Date, ByVal modes As Integer(), ByVal clear As Boolean, ByVal bar As DevExpress.XtraEditors.ProgressBarControl, Optional ByVal merged As String() = Nothing, Optional ByVal basis As DataTable = Nothing) As Integer
        Dim order = PbOrder(), n = 0
        Dim split = order.FirstOrDefault(Function(a) modes(Array.IndexOf(PbAccounts, a)) = 1 AndAlso CatHas("Ct", "ma_ct <> @p0 AND (tk_no LIKE @p1 OR tk_co LIKE @p1) AND ngay_ct >= @p2 AND ngay_ct <= @p3", PbCode, a & "%", d1, d2))
        If split IsNot Nothing AndAlso PbNoBasis(If(basis, PbBasis(d1, d2)), split) Then Return 0
        If clear Then PbClear(d1, d2)
        bar.Properties.Maximum = order.Length : bar.Position = 0
        For Each a In order
            Dim i = Array.IndexOf(PbAccounts, a)
            If modes(i) = 0 Then n += PbTransfer(d1, d2, PbDebit(), a, merged Is Nothing OrElse Not merged.Contains(a))
            If modes(i) = 1 Then n += PbAllocate(d1, d2, PbDebit(), a, basis)
            bar.Position += 1
        Next
        Return n
    End Function

    ''' <summary>PbRun over the months from the first (or the month alone) to the month chosen (byQuantity: split by each month's PbQuantities), then tells how many lines it wrote.</summary>
    Friend Sub PbMonths(ByVal month As ComboBox, ByVal fromFirst As Boolean, ByVal groups As DevExpress.XtraEditors.RadioGroup(), ByVal clear As Boolean, ByVal bar As DevExpress.XtraEditors.ProgressBarControl, Optional ByVal merged As String() = Nothing, Optional ByVal byQuantity As Boolean = False)
        If month.SelectedIndex < 0 Then MsgBox("Chưa chọn tháng.", MsgBoxStyle.Exclamation) : Return
        Dim n = 0, d2 = PbMonth(month)
        For m = If(fromFirst, 1, d2.Month) To d2.Month
            Dim d1 As New Date(d2.Year, m, 1)
            n += PbRun(d1, d1.AddMonths(1).AddDays(-1), groups.Select(Function(g) g.SelectedIndex).ToArray(), clear, bar, merged, If(byQuantity, PbQuantities(d1), Nothing))
        Next
        MsgBox("Đã phân bổ: " & n & " dòng.", MsgBoxStyle.Information)
    End Sub

    ''' <summary>Carries the month's balance of the credit account to the debit account (per costing object when byObject), in place of the month's earlier lines between the two; refuses an account left empty.</summary>
    Friend Function PbMonthTransfer(ByVal month As ComboBox, ByVal debit As String, ByVal credit As String, ByVal byObject As Boolean, ByVal bar As DevExpress.XtraEditors.ProgressBarControl) As Integer
        If debit.Trim() = "" OrElse credit.Trim() = "" Then MsgBox("Chưa nhập tài khoản nợ và tài khoản có.", MsgBoxStyle.Exclamation) : Return 0
        Dim d1 = PbMonth(month), d2 = d1.AddMonths(1).AddDays(-1)
        AccExec("DELETE FROM Ct WHERE ma_ct = @p0 AND tk_no = @p1 AND tk_co LIKE @p2 AND ngay_ct >= @p3 AND ngay_ct <= @p4", PbCode, debit.Trim(), credit.Trim() & "%", d1, d2)
        Dim n = PbTransfer(d1, d2, debit.Trim(), credit.Trim(), byObject)
        bar.Position = bar.Properties.Maximum
        Return n
    End Function
    ''' <summary>PbRun over the dates of two boxes (dd/MM/yyyy); gives the count of lines written as a message, or "" when the dates are refused.</summary>
    Friend Function PbRange(ByVal fromBox As Control, ByVal toBox As Control, ByVal modes As Integer(), ByVal clear As Boolean, ByVal bar As DevExpress.XtraEditors.ProgressBarControl, Optional ByVal merged As String() = Nothing) As String
        Dim d1, d2 As Date
        If Not Date.TryParseExact(fromBox.Text.Trim(), "dd/MM/yyyy", Nothing, Globalization.DateTimeStyles.None, d1) OrElse Not Date.TryParseExact(toBox.Text.Trim(), "dd/MM/yyyy", Nothing, Globalization.DateTimeStyles.None, d2) OrElse d2 < d1 Then
            MsgBox("Từ ngày, đến ngày (dd/MM/yyyy) không hợp lệ.", MsgBoxStyle.Exclamation) : Return ""
        End If
        Return "Đã phân bổ: " & PbRun(d1, d2, modes, clear, bar, merged) & " dòng"
    End Function

    ''' <summary>Per costing object (or all for ""), months m1 to m2: the costs (621, 622, 623, 627 of PbCosts, or of the cost account acct alone) and, as Dd_, the work in progress left: opening at m1 (Dd_dau_ky) + costs - work accepted (Gt_nghiem_thu).</summary>
    Friend Function PbWip(ByVal obj As String, ByVal m1 As Integer, ByVal m2 As Integer, Optional ByVal acct As String = "") As DataTable
        Dim d1 As New Date(G.Von_bang_ngay.Year, m1, 1), d2 = New Date(G.Von_bang_ngay.Year, m2, 1).AddMonths(1)
        Dim t = AccQuery("SELECT g.Ma_dtgt AS CTCP_MACTCP, g.Ten_dtgt AS CTCP_TENCT, COALESCE(c.Nvl, 0) AS Nvl, COALESCE(c.Nc, 0) AS Nc, COALESCE(c.Mtc, 0) AS Mtc, COALESCE(c.Sxc, 0) AS Sxc," &
            " COALESCE(d.Dd_nvl, 0) + COALESCE(c.Nvl, 0) - COALESCE(a.Nvl, 0) AS Dd_Nvl, COALESCE(d.Dd_nc, 0) + COALESCE(c.Nc, 0) - COALESCE(a.Nc, 0) AS Dd_Nc," &
            " COALESCE(c.Mtc, 0) - COALESCE(a.Mtc, 0) AS Dd_Mtc, COALESCE(d.Dd_sxc, 0) + COALESCE(c.Sxc, 0) - COALESCE(a.Sxc, 0) AS Dd_Sxc FROM Dm_dtgt g" &
            " LEFT JOIN (SELECT ma_dtgt, SUM(CASE WHEN tk LIKE '621%' THEN so_tien ELSE 0 END) AS Nvl, SUM(CASE WHEN tk LIKE '622%' THEN so_tien ELSE 0 END) AS Nc," &
            " SUM(CASE WHEN tk LIKE '623%' THEN so_tien ELSE 0 END) AS Mtc, SUM(CASE WHEN tk LIKE '627%' THEN so_tien ELSE 0 END) AS Sxc FROM " & PbCosts("ngay_ct >= @p1 AND ngay_ct < @p2") & " WHERE tk LIKE @p5 GROUP BY ma_dtgt) c ON c.ma_dtgt = g.Ma_dtgt" &
            " LEFT JOIN Dd_dau_ky d ON d.Ma_dtgt = g.Ma_dtgt AND d.Giai_doan = @p3 LEFT JOIN (SELECT Ma_dtgt, SUM(Cp_nvl) AS Nvl, SUM(Cp_nc) AS Nc, SUM(Cp_mtc) AS Mtc, SUM(Cp_sxc) AS Sxc" &
            " FROM Gt_nghiem_thu WHERE Thang >= @p3 AND Thang <= @p4 GROUP BY Ma_dtgt) a ON a.Ma_dtgt = g.Ma_dtgt WHERE g.Ma_dtgt = @p0 OR @p0 = '' ORDER BY g.Ma_dtgt",
            {obj, d1, d2, d1.ToString("yyyyMM"), d2.AddDays(-1).ToString("yyyyMM"), acct & "%"})
        t.Columns.Add("Tong", GetType(Decimal), "Nvl + Nc + Mtc + Sxc")
        t.Columns.Add("Dd_Tong", GetType(Decimal), "Dd_Nvl + Dd_Nc + Dd_Mtc + Dd_Sxc")
        Return t
    End Function

    ''' <summary>The costing objects' costs (ma_dtgt, tk, so_tien) in the dates' condition: what the allocation carried to each (by the account it credits), and the lines entered on an object with an account not carried for it.</summary>
    Friend Function PbCosts(ByVal dates As String) As String
        Return "(SELECT ma_dtgt, tk_co AS tk, so_tien FROM Ct WHERE ma_ct = '" & PbCode & "' AND " & dates & " UNION ALL SELECT ma_dtgt, tk_no, so_tien FROM Ct c WHERE " & dates &
            " AND NOT EXISTS (SELECT 1 FROM Ct WHERE ma_ct = '" & PbCode & "' AND ma_dtgt = c.ma_dtgt AND tk_co = c.tk_no AND " & dates & ")) x"
    End Function

    ''' <summary>The sums of PbWip's costs (prefix "") or work in progress ("Dd_") in five boxes.</summary>
    Friend Sub PbWipShow(ByVal t As DataTable, ByVal prefix As String, ParamArray boxes() As Control)
        Dim cols = {"Nvl", "Nc", "Mtc", "Sxc", "Tong"}
        For i = 0 To 4
            Dim v = t.Compute("SUM(" & prefix & cols(i) & ")", "")
            boxes(i).Text = If(IsDBNull(v), 0D, CDec(v)).ToString("#,##0", Globalization.CultureInfo.InvariantCulture)
        Next
    End Sub
End Module
