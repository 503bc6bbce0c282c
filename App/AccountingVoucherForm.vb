' Edits one accounting voucher at a time as a grid of ledger lines, kept in the shared DataTable
' dt and read from the Ct table by voucher code (ma_ct1) and number (so_ct1). Load builds the
' column list and the SELECT from Captions, then NewVoucher and LoadVoucher fill dt, which every
' handler edits in place. ShowTotals refills the header fields and totals from dt after each
' change. Saving checks the lines, then in one transaction deletes the stored lines for that code
' and number and inserts the current ones; the counter advances only after the commit. isEdited,
' set by any edit, drives the unsaved-changes prompts.
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.sqlclient
Imports DevExpress
Imports DevExpress.XtraEditors.Repository
Public NotInheritable Partial Class AccountingVoucherForm

    ''' <summary>
    ''' The SELECT for one voucher's lines, built once in Load and reused by every LoadVoucher call.
    ''' </summary>
    Private sSql As String
    ''' <summary>
    ''' The INSERT for one line, rebuilt on each save from columnList without Id.
    ''' </summary>
    Private sSql1 As String
    Private dtChung, dtCot As String

    Private header_text As String

    Private manhinh, ngonngu As String
    Private print_Header, ten_bang, ten_bang1 As String
    ''' <summary>
    ''' so_ct1 is the number of the voucher on screen and ma_ct1 its code; every query, delete and
    ''' insert is keyed on this pair.
    ''' </summary>
    Private so_ct1, so_ct2, kieu_ct, ma_ct1, ma_ct2, so_hoadon, serial_hd As String
    Private manhom_hang, manhanvien, makhoasx, malo_sx, nguoigiao, lenhsx, ngay_dh As String
    Private ma_kh, ma_dtgt, ma_dtpn_no, ma_dtpn_co, tk_no, tk_co, dien_giai As String
    Private ngay_ct As DateTime

    Private da As SqlDataAdapter
    ''' <summary>
    ''' The lines of the voucher on screen and the grid's data source; LoadVoucher replaces it with
    ''' a new table.
    ''' </summary>
    Private dt As New DataTable
    Private cn As SqlConnection
    Private iRow, iCol, iRowCount, iColCount, iStart, iEnd As Integer
    Private cmd As SqlCommand
    Private dtData, dtHeader, dtColumns, dtDetail As DataTable
    Private columnList As List(Of String)
    ''' <summary>
    ''' tongTien is written by ShowTotals and read by VoucherReport for the printed subtitle.
    ''' </summary>
    Private tyGia, tongTien As Double
    ''' <summary>
    ''' isLoaded stops focus events from calling ShowTotals before Load has finished; isNew marks a
    ''' number whose counter has not been advanced yet.
    ''' </summary>
    Private isLoaded, isEdited, isNew As Boolean
    Private dtPrint As DataTable
    Private currentRow As DataRow
    Public IsDiscountEnabled As Boolean
    Public IsPrintEnabled As Boolean
    ''' <summary>
    ''' Set by the caller before Load; when empty, the code "PK" is used.
    ''' </summary>
    Public DefaultVoucherCode As String
    Private ma_ngonngu, ten_form As String

    ''' <summary>
    ''' Most handlers are attached here; FocusedRowChanged and CellValueChanged use Handles clauses
    ''' instead.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.KeyDown, AddressOf AccountingVoucherForm_KeyDown
        AddHandler Me.Load, AddressOf AccountingVoucherForm_Load
        AddHandler ViewOtherVoucherButton.Click, AddressOf ViewOtherVoucherButton_Click
        AddHandler DiscountButton.Click, AddressOf DiscountButton_Click
        AddHandler UpdateBatchButton.Click, AddressOf UpdateBatchButton_Click
        AddHandler ToBravaliaButton.Click, AddressOf ToBravaliaButton_Click
        AddHandler CloseWindowButton.Click, AddressOf CloseWindowButton_Click
        AddHandler ChooseColumnsButton.Click, AddressOf ChooseColumnsButton_Click
        AddHandler ExportButton.Click, AddressOf ExportButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintAlwaysButton.Click, AddressOf PrintAlwaysButton_Click
        AddHandler PrintPreviewButton.Click, AddressOf PrintPreviewButton_Click
        AddHandler MaxColumnButton.Click, AddressOf MaxColumnButton_Click
        AddHandler ClearRowsButton.Click, AddressOf ClearRowsButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler ShowAllColumnsButton.Click, AddressOf ShowAllColumnsButton_Click
        AddHandler AddNewRowButton.Click, AddressOf AddNewRowButton_Click
        AddHandler LedgerGrid.KeyDown, AddressOf LedgerGrid_KeyDown
    End Sub

    ''' <summary>The grid's columns and their captions; the first ones stay hidden (the header shows them).</summary>
    Private Shared ReadOnly Captions As String() = {"Id|", "ma_ct|", "so_ct|", "kieu_ct|", "nguoi_lap|", "ngay_ct|Ngày CT", "dien_giai|Diễn giải", "tk_no|TK nợ", "ma_dtpn_no|ĐT nợ",
        "tk_co|TK có", "ma_dtpn_co|ĐT có", "so_tien|Số tiền", "tien_thue|Thuế", "chiet_khau|Chiết khấu", "ty_gia|Tỷ giá", "tien_nt|Tiền NT", "thue_nt|Thuế NT", "chiet_khau_nt|CK NT",
        "ma_vt|Vật tư", "ma_kho|Kho", "so_luong|Số lượng", "ma_vv|Vụ việc", "ma_kh|Mã KH", "so_hoadon|Số HĐ", "serial_hd|Ký hiệu HĐ", "so_hop_dong|Hợp đồng", "ngay_hop_dong|Ngày HĐ",
        "nguoigiao|Người giao", "lenhsx|Số đơn hàng", "ma_dtgt|Mã ĐTGT"}

    ''' <summary>
    ''' The order matters: columnList and sSql must exist before NewVoucher calls LoadVoucher.
    ''' Captions are applied after dt has been bound, so the column lookups run against the bound
    ''' grid.
    ''' </summary>
    Private Sub AccountingVoucherForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ten_bang = "Ct"
        ma_ct1 = If(String.IsNullOrEmpty(DefaultVoucherCode), "PK", DefaultVoucherCode)
        kieu_ct = CStr(Tim_gia_tri(SqlConn, "SELECT ten_ct FROM dmct WHERE ma_ct = " & gbDBQuote(ma_ct1), "Phiếu kế toán"))
        ' Keeps the part before "|", so "so_tien|Số tiền" gives "so_tien". The same order feeds
        ' both the SELECT and the INSERT.
        columnList = Captions.Select(Function(c) c.Split("|"c)(0)).ToList()
        ' Table and column names are joined into the text. Code and number are passed as @p0 and
        ' @p1, in the order of the array given to AccQuery.
        sSql = "SELECT " & String.Join(", ", columnList) & " FROM " & ten_bang & " WHERE ma_ct = @p0 AND so_ct = @p1 ORDER BY Id"
        NewVoucher()
        For Each c In Captions
            Dim s = c.Split("|"c), col = LedgerGridView.Columns(s(0))
            ' An empty caption part hides the column, so "Id|" is hidden and "tk_no|TK nợ" is
            ' shown.
            col.Caption = s(1) : col.Visible = s(1) <> ""
        Next
        isLoaded = True
    End Sub

    ''' <summary>A new voucher: the next number of its code's counter, no lines yet.</summary>
    Private Sub NewVoucher()
        ' The counter is read and incremented here but not stored. If Data_String_NameTable gives
        ' "41" for "CtPK", Val makes 42, and "42" goes through Val_String before "PK" is
        ' prepended. An abandoned new voucher therefore uses no number.
        so_ct1 = ma_ct1 & Val_String(CStr(Val(Data_String_NameTable(ten_bang & ma_ct1)) + 1))
        LoadVoucher(so_ct1)
        ' LoadVoucher resets isNew to False, so the flag must be set after the call.
        isNew = True
    End Sub

    Private Sub LoadVoucher(ByVal soCt As String)
        so_ct1 = soCt
        ' For a number with no stored lines this yields an empty table with the full schema, so a
        ' new voucher starts with no lines.
        dt = AccQuery(sSql, {ma_ct1, soCt})
        ' Columns are made writable and nullable so the grid and the handlers can assign values or
        ' leave blanks, as ToBravaliaButton does when it clears Id.
        For Each c As DataColumn In dt.Columns : c.ReadOnly = False : c.AllowDBNull = True : Next
        LedgerGrid.DataSource = dt
        isNew = False : isEdited = False
        ShowTotals()
    End Sub

    ''' <summary>
    ''' Deleted rows are left out because reading their fields throws. Totals, saving, copying and
    ''' discounts all go through this list.
    ''' </summary>
    Private Function Rows() As List(Of DataRow)
        Return dt.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted).ToList()
    End Function

    ''' <summary>The header of the line in focus and the voucher's totals (the payment is amount + tax - discount).</summary>
    Private Sub ShowTotals()
        ' Header fields come from the focused line only, while totals cover every line. With no
        ' focused line every header field is blank.
        currentRow = LedgerGridView.GetFocusedDataRow()
        Dim v = Function(c As String) If(currentRow Is Nothing OrElse IsDBNull(currentRow(c)), "", currentRow(c).ToString())
        ' The lookup query is skipped when the code is blank, so empty codes cost no round trip.
        Dim name = Function(sql As String, c As String) If(v(c) = "", "", CStr(Tim_gia_tri(SqlConn, sql & gbDBQuote(v(c)))))
        CategoryText.Text = kieu_ct : VoucherCodeText.Text = ma_ct1 : VoucherNoText.Text = so_ct1
        VoucherDateText.Text = If(v("ngay_ct") = "", "", AccDateText(CDate(currentRow("ngay_ct")))) : DescriptionText.Text = v("dien_giai")
        DebitAccountLabel.Text = v("tk_no") : CreditAccountLabel.Text = v("tk_co")
        DebitPartnerCodeText.Text = v("ma_dtpn_no") : DebitPartnerNameLabel.Text = name("SELECT Ten_dtpn FROM dmdtpn WHERE Ma_dtpn = ", "ma_dtpn_no")
        CreditPartnerCodeLabel.Text = v("ma_dtpn_co") : CreditPartnerNameLabel.Text = name("SELECT Ten_dtpn FROM dmdtpn WHERE Ma_dtpn = ", "ma_dtpn_co")
        CustomerCodeLabel.Text = v("ma_kh") : CustomerNameLabel.Text = name("SELECT ten_kh FROM dmkh WHERE Ma_kh = ", "ma_kh") : CompanyNameLabel.Text = name("SELECT dia_chi FROM dmkh WHERE Ma_kh = ", "ma_kh")
        ContractNumberText.Text = v("so_hop_dong") : ContractDateText.Text = If(v("ngay_hop_dong") = "", "", AccDateText(CDate(currentRow("ngay_hop_dong"))))
        ContractContentLabel.Text = name("SELECT Ma_kh FROM Vc_hop_dong WHERE So_hop_dong = ", "so_hop_dong")
        ContractNoText.Text = v("so_hoadon") : ContractSrText.Text = v("serial_hd") : OrderNumberLabel.Text = v("lenhsx")
        DebitMachineCodeLabel.Text = v("nguoigiao") : PartnerCodeLabel.Text = v("ma_dtgt")
        ' A DBNull amount counts as 0.
        Dim sum = Function(c As String) Rows().Sum(Function(r) If(IsDBNull(r(c)), 0D, CDec(r(c))))
        TotalVndText.Text = sum("so_tien").ToString("N0") : TotalVndTaxText.Text = sum("tien_thue").ToString("N0") : TotalDiscountVndText.Text = sum("chiet_khau").ToString("N0")
        TotalUsdText.Text = sum("tien_nt").ToString("N2") : TotalUsdTaxText.Text = sum("thue_nt").ToString("N2") : TotalDiscountUsdText.Text = sum("chiet_khau_nt").ToString("N2")
        ' For example, so_tien 1,000,000 plus tien_thue 100,000 minus chiet_khau 50,000 gives
        ' 1,050,000.
        tongTien = sum("so_tien") + sum("tien_thue") - sum("chiet_khau")
        TotalVndPaymentText.Text = tongTien.ToString("N0") : TotalUsdPaymentText.Text = (sum("tien_nt") + sum("thue_nt") - sum("chiet_khau_nt")).ToString("N2")
    End Sub

    Private Sub LedgerGridView_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles LedgerGridView.FocusedRowChanged
        If isLoaded Then ShowTotals()
    End Sub

    Private Sub LedgerGridView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles LedgerGridView.CellValueChanged
        isEdited = True
        ShowTotals()
    End Sub

    ''' <summary>A new line: the voucher's code and number, the date, text and rate of the line before (or the working date), amounts 0.</summary>
    Private Sub AddNewRowButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' prev is the last line that is not deleted; it is Nothing for an empty voucher.
        Dim r = dt.NewRow(), prev = Rows().LastOrDefault()
        For Each c As DataColumn In dt.Columns
            ' Decimal columns start at 0 so sums work at once. Save still refuses the line until
            ' so_tien is made greater than 0.
            If c.DataType Is GetType(Decimal) Then r(c) = 0D
        Next
        r("ma_ct") = ma_ct1 : r("so_ct") = so_ct1 : r("kieu_ct") = kieu_ct
        r("ngay_ct") = If(prev Is Nothing, G.Von_bang_ngay.Date, prev("ngay_ct"))
        If prev IsNot Nothing Then r("dien_giai") = prev("dien_giai") : r("ty_gia") = prev("ty_gia")
        dt.Rows.Add(r)
        ' The new row is the last in the view, so focus moves to RowCount - 1.
        LedgerGridView.FocusedRowHandle = LedgerGridView.RowCount - 1
        isEdited = True
        ShowTotals()
        LedgerGrid.Select()
        LedgerGrid.CurrentCell = LedgerGrid(0, LedgerGridView.FocusedRowHandle)
    End Sub

    ''' <summary>
    ''' Saves the voucher: its lines replace those stored under its code and number. Refused: no line, an
    ''' account not in the chart, an amount not above 0, a date on or before the books' closing (Khoa_so) or in a month
    ''' locked for the user (MonthLocked).
    ''' </summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Commits a pending cell edit so that the checks below see the value just typed.
        LedgerGrid.EndEdit()
        ' MAX(Ngay_khoa) is DBNull when Khoa_so has no rows; the date check then only refuses a
        ' missing date.
        Dim lines = Rows(), locked = AccQuery("SELECT MAX(Ngay_khoa) FROM Khoa_so", {}).Rows(0)(0), fault = ""
        Dim known = AccQuery("SELECT Tk FROM dmtk", {}).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToList()
        If lines.Count = 0 Then fault = "Chứng từ chưa có dòng nào."
        For Each r In lines
            ' Checking stops at the first fault, so only one message is shown per attempt.
            If fault <> "" Then Exit For
            ' Debit is tested before credit. A DBNull account is turned into a string and checked
            ' against the dmtk list like any other.
            Dim tk = {r("tk_no"), r("tk_co")}.Select(Function(x) If(IsDBNull(x), "", CStr(x))).FirstOrDefault(Function(x) Not known.Contains(x))
            If tk IsNot Nothing Then
                fault = "Tài khoản '" & tk & "' không có trong danh mục."
            ElseIf IsDBNull(r("so_tien")) OrElse CDec(r("so_tien")) <= 0 Then
                fault = "Số tiền phải lớn hơn 0."
            ElseIf IsDBNull(r("ngay_ct")) OrElse (Not IsDBNull(locked) AndAlso CDate(r("ngay_ct")) <= CDate(locked)) Then
                fault = "Sổ đã khoá đến ngày " & If(IsDBNull(locked), "", AccDateText(CDate(locked))) & ": ngày chứng từ phải sau ngày khoá sổ."
            ElseIf MonthLocked(CDate(r("ngay_ct"))) Then
                fault = "Tháng " & CDate(r("ngay_ct")).ToString("MM/yyyy") & " đã khoá: không được ghi chứng từ vào tháng này."
            End If
        Next
        If fault <> "" Then MsgBox(fault, MsgBoxStyle.Exclamation, "Lưu chứng từ") : Return
        taoketnoi(cn)
        ' Id is the first caption, so skipping one column leaves the 29 others, bound as @p0 to
        ' @p28 by position.
        Dim cols = columnList.Skip(1).ToList()
        sSql1 = "INSERT INTO " & ten_bang & " (" & String.Join(", ", cols) & ") VALUES (" & String.Join(", ", cols.Select(Function(c, i) "@p" & i)) & ")"
        ' The delete and the inserts commit together. An exception before Commit leaves the Using
        ' block, which disposes the uncommitted transaction and so rolls it back.
        Using tx = cn.BeginTransaction()
            cmd = New SqlCommand("DELETE FROM " & ten_bang & " WHERE ma_ct = @p0 AND so_ct = @p1", cn, tx)
            cmd.Parameters.AddWithValue("@p0", ma_ct1) : cmd.Parameters.AddWithValue("@p1", so_ct1)
            cmd.ExecuteNonQuery()
            For Each r In lines
                ' The user is stamped on the in-memory row before its values are copied into the
                ' parameters.
                r("nguoi_lap") = giaidieu.Ten_Nhan_Vien
                cmd = New SqlCommand(sSql1, cn, tx)
                For i = 0 To cols.Count - 1
                    ' A DBNull in a Decimal column is sent as 0; other blanks are sent as DBNull.
                    cmd.Parameters.AddWithValue("@p" & i, If(IsDBNull(r(cols(i))) AndAlso dt.Columns(cols(i)).DataType Is GetType(Decimal), 0D, r(cols(i))))
                Next
                cmd.ExecuteNonQuery()
            Next
            tx.Commit()
        End Using
        ' Only a new voucher moves the counter, and only after the commit.
        If isNew Then Update_Key_AutoNumber(ten_bang & ma_ct1, cn)
        ' Reloading brings back the stored rows and clears isEdited and isNew.
        LoadVoucher(so_ct1)
    End Sub

    ''' <summary>Browses the saved vouchers of the code: the next after this one, after the last the first.</summary>
    Private Sub ViewOtherVoucherButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        If isEdited AndAlso MsgBox("Chứng từ chưa lưu. Bỏ qua?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then Return
        ' Numbers are listed in query order and picked with an ordinal comparison. With "PK1",
        ' "PK2", "PK3" and the current "PK2", "PK3" loads. From "PK3", or from a new number above
        ' all of them, nothing is greater, so nums(0), "PK1", loads.
        Dim nums = AccQuery("SELECT DISTINCT so_ct FROM " & ten_bang & " WHERE ma_ct = @p0 ORDER BY so_ct", {ma_ct1}).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToList()
        If nums.Count = 0 Then MsgBox("Chưa có chứng từ nào.", MsgBoxStyle.Information) : Return
        LoadVoucher(If(nums.FirstOrDefault(Function(x) String.CompareOrdinal(x, so_ct1) > 0), nums(0)))
    End Sub

    ''' <summary>Deletes the voucher (after asking; not one dated on or before the closing), then starts a new one.</summary>
    Private Sub ClearRowsButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        If MsgBox("Xoá chứng từ " & so_ct1 & "?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then Return
        ' The join counts this voucher's lines dated on or before any row of Khoa_so; one such
        ' line blocks the delete.
        Dim locked = AccQuery("SELECT COUNT(*) FROM " & ten_bang & " c, Khoa_so k WHERE c.ma_ct = @p0 AND c.so_ct = @p1 AND c.ngay_ct <= k.Ngay_khoa", {ma_ct1, so_ct1}).Rows(0)(0)
        If CInt(locked) > 0 Then MsgBox("Chứng từ thuộc kỳ đã khoá sổ, không xoá được.", MsgBoxStyle.Exclamation) : Return
        AccExec("DELETE FROM " & ten_bang & " WHERE ma_ct = @p0 AND so_ct = @p1", ma_ct1, so_ct1)
        NewVoucher()
    End Sub

    ''' <summary>The discount rate (%) typed beside the button, on every line's amounts.</summary>
    Private Sub DiscountButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Val gives 0 for text that is not a number, which is refused as well.
        Dim pct = Val(CalculatorResultText.Text)
        If pct <= 0 Then MsgBox("Nhập tỷ lệ chiết khấu (%) vào ô bên cạnh.", MsgBoxStyle.Exclamation) : Return
        For Each r In Rows()
            ' Any existing discount is overwritten. At 2.5%, so_tien 1,250,000 gives 31,250,
            ' rounded to whole units, and tien_nt 100.00 gives 2.50, rounded to two places.
            r("chiet_khau") = Math.Round(CDec(r("so_tien")) * CDec(pct) / 100, 0) : r("chiet_khau_nt") = Math.Round(CDec(r("tien_nt")) * CDec(pct) / 100, 2)
        Next
        isEdited = True
        ShowTotals()
    End Sub

    ''' <summary>The header fields of the line in focus onto every line.</summary>
    Private Sub UpdateBatchButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        currentRow = LedgerGridView.GetFocusedDataRow()
        If currentRow Is Nothing Then Return
        For Each r In Rows()
            ' The focused row is included, where the copy changes nothing. Accounts, partners and
            ' amounts stay per line.
            For Each c In {"ngay_ct", "dien_giai", "ma_kh", "so_hop_dong", "ngay_hop_dong", "so_hoadon", "serial_hd", "nguoigiao", "lenhsx", "ma_dtgt", "ty_gia"}
                r(c) = currentRow(c)
            Next
        Next
        isEdited = True
        ShowTotals()
    End Sub

    ''' <summary>The lines carried into a new voucher (next number), to be saved as such.</summary>
    Private Sub ToBravaliaButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Values are captured before NewVoucher replaces dt; both tables come from the same sSql,
        ' so their column positions match.
        Dim lines = Rows().Select(Function(r) r.ItemArray).ToList()
        NewVoucher()
        For Each l In lines
            Dim r = dt.Rows.Add(l)
            ' Id is cleared and so_ct is given the new number. isNew stays True from NewVoucher,
            ' so saving writes these lines under that number and advances the counter.
            r("Id") = DBNull.Value : r("so_ct") = so_ct1
        Next
        isEdited = lines.Count > 0
        ShowTotals()
    End Sub

    Private Sub ChooseColumnsButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Hides the grid column bound to the current cell's field; ShowAllColumnsButton brings it
        ' back.
        If LedgerGrid.CurrentCell IsNot Nothing Then LedgerGridView.Columns(LedgerGrid.Columns(LedgerGrid.CurrentCell.ColumnIndex).DataPropertyName).Visible = False
    End Sub

    Private Sub ShowAllColumnsButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Captions ending in "|" stay hidden, as Load left them.
        For Each c In Captions.Where(Function(x) Not x.EndsWith("|"))
            LedgerGridView.Columns(c.Split("|"c)(0)).Visible = True
        Next
    End Sub

    Private Sub MaxColumnButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        LedgerGridView.BestFitColumns()
    End Sub

    Private Sub ExportButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' A copy is exported, so the export cannot change the bound table.
        AccExcel(Nothing, dt.Copy(), "ChungTu_" & so_ct1)
    End Sub

    Private Function VoucherReport() As DevExpress.XtraReports.UI.XtraReport
        ' The subtitle uses tongTien and the date text from the last ShowTotals call. Each column
        ' spec has the form field|caption|number.
        dtPrint = dt.Copy()
        print_Header = "CHỨNG TỪ KẾ TOÁN"
        Return AccBuildReport(print_Header, kieu_ct & " số " & so_ct1 & "   " & VoucherDateText.Text & "   Tổng thanh toán: " & tongTien.ToString("N0"), dtPrint,
            {"ngay_ct|Ngày|70", "dien_giai|Diễn giải|220", "tk_no|TK nợ|55", "ma_dtpn_no|ĐT nợ|60", "tk_co|TK có|55", "ma_dtpn_co|ĐT có|60", "so_tien|Số tiền|90", "tien_thue|Thuế|80"})
    End Function

    Private Sub PrintPreviewButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        VoucherReport().ShowPreview()
    End Sub

    Private Sub PrintAlwaysButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' A print failure is shown as a message; the preview path has no such handler.
        Try
            VoucherReport().Print()
        Catch ex As Exception
            MsgBox("Không in được: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Asks only when there are unsaved edits.
        If isEdited AndAlso MsgBox("Chứng từ chưa lưu. Thoát?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then Return
        Close()
    End Sub

    Private Sub CloseWindowButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Closes without the unsaved-changes prompt that ExitButton gives.
        Close()
    End Sub

    ''' <summary>Escape exits, F2 adds a line, F3 saves, F4 shows the next voucher.</summary>
    Private Sub AccountingVoucherForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Keys go through PerformClick, so the same prompts and checks run as for a mouse click.
        Select Case e.KeyCode
            Case Keys.Escape : ExitButton.PerformClick()
            Case Keys.F2 : AddNewRowButton.PerformClick()
            Case Keys.F3 : SaveButton.PerformClick()
            Case Keys.F4 : ViewOtherVoucherButton.PerformClick()
        End Select
    End Sub

    ''' <summary>Insert adds a line; Delete removes the line in focus when no cell is being edited.</summary>
    Private Sub LedgerGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Insert Then
            AddNewRowButton.PerformClick()
        ElseIf e.KeyCode = Keys.Delete AndAlso Not LedgerGrid.IsCurrentCellInEditMode AndAlso LedgerGridView.GetFocusedDataRow() IsNot Nothing Then
            ' An added row disappears at once; a stored row is marked Deleted and dropped by
            ' Rows(), and Save's delete-then-insert removes it from the table.
            LedgerGridView.GetFocusedDataRow().Delete()
            isEdited = True
            ShowTotals()
        End If
    End Sub
End Class
