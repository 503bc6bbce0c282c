' Shares a purchase cost over the receipt lines of a chosen period and writes one allocation line
' per receipt line into Ct. Load binds the voucher-kind and supplier lists and selects the working
' month. Selecting a month sets the date range and the allocation date. CmdXuLy_Click reads the
' accounts and options, fetches and weighs the receipt lines, checks the inputs, and then inserts
' the shares.
Imports ADODB
Imports Infragistics.Win
Partial Public Class VoucherProcessingForm
    ''' <summary>
    ''' Closed in FormClosed when it is set.
    ''' </summary>
    Private ketnoi_Dvi As ADODB.Connection
    Private psotk_no As Double
    Private psotk_no_nt As Double
    Private psotk_co As Double
    Private psotk_co_nt As Double
    ''' <summary>
    ''' These four account and partner fields are reloaded from their text boxes at the start of
    ''' every allocation run.
    ''' </summary>
    Private matk_no As String
    Private LoaiTK As String
    Private Madtpnco As String
    Private madtpnno As String
    Private matk_co As String
    Private LoaiCT As String
    Dim r1 As Recordset
    Dim r3 As Recordset

    Private ma_quy As String
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.FormClosed, AddressOf VoucherProcessingForm_FormClosed
        AddHandler Me.KeyDown, AddressOf VoucherProcessingForm_KeyDown
        AddHandler Me.Load, AddressOf VoucherProcessingForm_Load
        AddHandler TxtMadtpnCo.KeyDown, AddressOf TxtMadtpnCo_KeyDown
        AddHandler TxtMadtpnNo.KeyDown, AddressOf TxtMadtpnNo_KeyDown
        AddHandler TxtMadtpncoPnk.KeyDown, AddressOf TxtMadtpncoPnk_KeyDown
        AddHandler CboThang.SelectedIndexChanged, AddressOf CboThang_SelectedIndexChanged
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler CmdXuLy.Click, AddressOf CmdXuLy_Click
    End Sub
   

    ''' <summary>Months, the voucher kinds and suppliers to choose the receipts by; the working month.</summary>
    Private Sub VoucherProcessingForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Both lists show and return the same "Ma" column, so Value gives the code itself.
        For Each c In {TxtLoaictuPnk, TxtMadtpncoPnk}
            c.ValueMember = "Ma" : c.DisplayMember = "Ma"
        Next
        TxtLoaictuPnk.DataSource = AccQuery("SELECT DISTINCT ma_ct AS Ma FROM Ct ORDER BY ma_ct", {})
        TxtMadtpncoPnk.DataSource = AccQuery("SELECT Ma_dtpn AS Ma FROM dmdtpn ORDER BY Ma_dtpn", {})
        TxtLoaictuPnk.Value = "PN"
        OptMadtpnco.CheckedIndex = 0 : OptCachPhanBo.CheckedIndex = 0 : OptLoaiChungTu.CheckedIndex = 0
        ' Months 1 to 12 are added in order, so a month's index is one less than its number.
        CboThang.Items.AddRange(Enumerable.Range(1, 12).Cast(Of Object)().ToArray())
        ' Setting the index raises CboThang_SelectedIndexChanged, which fills in the dates for the
        ' working month.
        CboThang.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    Private Sub CboThang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' For example, index 1 gives the 1st of February of the working year and an end date of
        ' the 28th or 29th. The allocation date becomes that last day.
        TxtTuNgay.DateTime = New Date(G.Von_bang_ngay.Year, CboThang.SelectedIndex + 1, 1)
        TxtDenNgay.DateTime = TxtTuNgay.DateTime.AddMonths(1).AddDays(-1)
        TxtNgayChungTuPB.DateTime = TxtDenNgay.DateTime
    End Sub

    Private Sub VoucherProcessingForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    Private Sub TxtMadtpnNo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtMadtpnCo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtMadtpncoPnk_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Pressing Enter on a supplier code switches the filter to that supplier.
        If e.KeyCode = Keys.Enter Then OptMadtpnco.CheckedIndex = 1
    End Sub

    ''' <summary>
    ''' A purchase cost (freight...) shared out over the period's receipt lines (of the supplier chosen) by their
    ''' value or quantity: one line per receipt line (its item and warehouse), debit the account typed or the
    ''' receipt's, credit the account typed, the last line taking what rounding leaves. No amount, no credit
    ''' account, no receipt, or a locked month, is refused.
    ''' </summary>
    Private Sub CmdXuLy_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim total = CDec(TxtTTVND.Value), d = TxtNgayChungTuPB.DateTime.Date
        matk_co = TxtTkco.Text.Trim() : matk_no = TxtTkno.Text.Trim() : Madtpnco = TxtMadtpnCo.Text.Trim() : madtpnno = TxtMadtpnNo.Text.Trim()
        LoaiCT = CStr(TxtLoaictuPnk.Value)
        ' @p3 is always passed but is used only when the supplier option is chosen. Lines with no
        ' item are left out. The fixed order decides which line is last and so takes the rounding
        ' remainder.
        Dim rows = AccQuery("SELECT so_ct, tk_no, ma_vt, ma_kho, so_luong, so_tien FROM Ct WHERE ma_ct = @p0 AND ngay_ct BETWEEN @p1 AND @p2 AND ma_vt IS NOT NULL AND ma_vt <> ''" &
                            If(OptMadtpnco.CheckedIndex = 1, " AND ma_dtpn_co = @p3", "") & " ORDER BY ngay_ct, so_ct, Id", {LoaiCT, TxtTuNgay.DateTime.Date, TxtDenNgay.DateTime.Date, CStr(TxtMadtpncoPnk.Value)}).Rows.Cast(Of DataRow)().ToList()
        ' Option 0 weighs each line by its amount and option 1 by its quantity.
        Dim weight = Function(r As DataRow) CDec(r(If(OptCachPhanBo.CheckedIndex = 0, "so_tien", "so_luong")))
        Dim sum = rows.Sum(weight)
        ' The checks run in this order and only the first failure is shown. A zero sum also covers
        ' the case where no lines are found.
        Dim fault = If(total <= 0, "Chưa nhập số tiền phân bổ.", If(matk_co = "", "Chưa nhập tài khoản có.", If(sum <= 0, "Không có phiếu nhập để phân bổ.", If(MonthLocked(d), "Tháng đã khóa.", ""))))
        If fault <> "" Then MsgBox(fault, MsgBoxStyle.Exclamation) : Return
        Dim left = total
        For i = 0 To rows.Count - 1
            ' Math.Round rounds halves to even here. For example, a total of 100 over three equal
            ' weights gives 33 and 33, and the last line gets 34, so the parts always add up to
            ' the total.
            Dim r = rows(i), part = If(i = rows.Count - 1, left, Math.Round(total * weight(r) / sum, 0))
            left -= part
            ' Option 0 uses one voucher number for the whole month, such as PB plus yyyyMM.
            ' Otherwise each receipt gets its own PB- number. An empty debit account falls back to
            ' the receipt line's tk_no, and empty partner codes are passed as Nothing.
            AccExec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, dien_giai, tk_no, tk_co, ma_dtpn_no, ma_dtpn_co, ma_vt, ma_kho, so_tien, nguoi_lap) VALUES ('PB', @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10)",
                    If(OptLoaiChungTu.CheckedIndex = 0, "PB" & Format(d, "yyyyMM"), "PB-" & CStr(r("so_ct"))), d, "Phân bổ chi phí mua hàng " & CStr(r("so_ct")), If(matk_no = "", r("tk_no"), matk_no), matk_co,
                    If(madtpnno = "", Nothing, madtpnno), If(Madtpnco = "", Nothing, Madtpnco), r("ma_vt"), r("ma_kho"), part, giaidieu.Ten_Nhan_Vien)
        Next
        ' The count reported is the number of receipt lines, which is also the number of lines
        ' inserted.
        MsgBox("Đã phân bổ " & Format(total, "#,##0") & " vào " & rows.Count & " dòng phiếu nhập.", MsgBoxStyle.Information)
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub VoucherProcessingForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If ketnoi_Dvi IsNot Nothing Then ketnoi_Dvi.Close()
    End Sub
End Class
