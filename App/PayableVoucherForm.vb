' Edits one payment voucher at a time under the document code "PC". The voucher's lines are read
' from the Ct table into an in-memory DataTable bound to the grid and edited there, then written
' back together on save. LoadVoucher is the one place that switches the voucher on screen, so
' Load, Save and Next all end by calling it, and it resets the pending counters through
' ShowPending. The connection opened at load serves every adapter LoadVoucher builds and is
' disposed on close, unless closing is cancelled because of unsaved changes.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository

Public NotInheritable Class PayableVoucherForm

#Region " Windows Form Designer generated code "

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ''add any initialization after the InitializeComponent() call
        AddHandler Me.FormClosing, AddressOf PayableVoucherForm_FormClosing
        ' None of the handlers below carry a Handles clause, so a handler not added here never
        ' runs.
        AddHandler Me.Load, AddressOf PayableVoucherForm_Load
        AddHandler NextButton.Click, AddressOf NextButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler DetailGrid.KeyDown, AddressOf DetailGrid_KeyDown
        AddHandler CategoryLookup.KeyDown, AddressOf CategoryLookup_KeyDown
        AddHandler DeleteWaitEdit.KeyDown, AddressOf DeleteWaitEdit_KeyDown
        AddHandler DeleteWaitEdit.Enter, AddressOf DeleteWaitEdit_Enter
        AddHandler EditWaitEdit.KeyDown, AddressOf EditWaitEdit_KeyDown
        AddHandler EditWaitEdit.Enter, AddressOf EditWaitEdit_Enter
        AddHandler MonthCombo.KeyDown, AddressOf MonthCombo_KeyDown
        AddHandler UserCombo.KeyDown, AddressOf UserCombo_KeyDown

    End Sub


#End Region
#Region "Khai bao bien khu vuc lam viec"
    ''' <summary>
    ''' Opened in Load and used by each adapter LoadVoucher creates; disposed in FormClosing.
    ''' </summary>
    Private cnndct As SqlConnection
#End Region
#Region "Cac bien khu vuc cai dat tuy chon"
    Dim daKTCTu As SqlDataAdapter
    Dim dtKTCTu As DataTable
    Dim lbIDCTu As Integer
    ''' <summary>
    ''' Set to "PC" in Load; it scopes every query here and the save.
    ''' </summary>
    Dim sMa_ctCTu As String
    ''' <summary>
    ''' Number of the voucher on screen; Save writes under it and Next looks for the first number
    ''' after it.
    ''' </summary>
    Dim sMa_KTCTu As String
    Dim sTKNCTu As String
    ''' <summary>
    ''' Read from CategoryLookup at save time and written as the credit account of every line.
    ''' </summary>
    Dim sTKCoCTu As String
    Dim sMa_goc_ttCTu As String
    Dim iKey_PTCTu As Boolean
#End Region
#Region "Cac bien khu vuc ham dung chung"
    ''' <summary>
    ''' Lines of the voucher on screen; their row states drive the pending counters and the
    ''' unsaved-changes prompt on close.
    ''' </summary>
    Dim dtLMoi As System.Data.DataTable
    Dim daLMoi As SqlDataAdapter
    Dim dtFind As System.Data.DataTable
#End Region

    Private Sub PayableVoucherForm_Load(sender As Object, e As EventArgs)
        ' The connection and the code must be set before LoadVoucher runs, since its adapter and
        ' query use both.
        cnndct = NewConnection()
        sMa_ctCTu = "PC"
        AccFill(CategoryLookup, AccountForms.SqlAccounts)
        MonthCombo.EditValue = G.Von_bang_ngay.Month
        ' The query leaves out the current user and Concat appends them last, so the current user
        ' appears exactly once in the list.
        UserCombo.Properties.Items.AddRange(AccQuery("SELECT DISTINCT nguoi_lap FROM Ct WHERE ma_ct = @p0 AND nguoi_lap <> @p1", {sMa_ctCTu, giaidieu.Ten_Nhan_Vien}).Rows.Cast(Of DataRow)().Select(Function(r) r(0)).Concat({giaidieu.Ten_Nhan_Vien}).ToArray())
        UserCombo.EditValue = giaidieu.Ten_Nhan_Vien
        ' Starts on the number VcNextNumber returns for the code; if no lines exist under it, the
        ' grid starts empty.
        LoadVoucher(VcNextNumber(sMa_ctCTu))
    End Sub

    ''' <summary>The lines of payment voucher so (none for a new number), editable in the grid.</summary>
    Private Sub LoadVoucher(so As String)
        sMa_KTCTu = so
        HeaderLabel.Text = "Số " & so
        daLMoi = New SqlDataAdapter("SELECT Id, ngay_ct, dien_giai, tk_no, ma_dtpn_no, so_tien, tk_co FROM Ct WHERE ma_ct = @p0 AND so_ct = @p1 ORDER BY Id", cnndct)
        daLMoi.SelectCommand.Parameters.AddWithValue("@p0", sMa_ctCTu) : daLMoi.SelectCommand.Parameters.AddWithValue("@p1", so)
        dtLMoi = New DataTable
        daLMoi.Fill(dtLMoi)
        ' Clears column restrictions so every column can be edited and Insert can add a row with
        ' Id and the accounts left null.
        For Each c As DataColumn In dtLMoi.Columns
            c.ReadOnly = False : c.AllowDBNull = True
        Next
        ' The credit account comes from the first line; a voucher with no lines keeps whatever the
        ' lookup already held.
        If dtLMoi.Rows.Count > 0 Then CategoryLookup.EditValue = dtLMoi.Rows(0)("tk_co")
        ' A new table is built on every load, so these handlers are attached to each new table.
        ' RowChanged covers both added and modified rows.
        AddHandler dtLMoi.RowChanged, AddressOf ShowPending
        AddHandler dtLMoi.RowDeleted, AddressOf ShowPending
        DetailGridView.FocusedRowHandle = 0 ' Mono's grid fails to keep a position past the end of a shorter list
        DetailGrid.DataSource = dtLMoi
        ' Id is the database key and tk_co is taken from CategoryLookup for all lines, so neither
        ' is edited in the grid.
        For Each c In {"Id", "tk_co"}
            DetailGridView.Columns(c).Visible = False
        Next
        ' Freshly filled rows are all Unchanged, so the three counters start at 0.
        ShowPending(Nothing, Nothing)
    End Sub

    ''' <summary>The lines added, changed and deleted since the voucher was shown.</summary>
    Private Sub ShowPending(sender As Object, e As DataRowChangeEventArgs)
        ' Deleted rows stay in Rows until changes are accepted, so they can still be counted.
        ' Example: load 3 lines, edit one, delete one and insert one, which gives 1 added, 1
        ' modified and 1 deleted.
        Dim n = Function(s As DataRowState) dtLMoi.Rows.Cast(Of DataRow)().Count(Function(r) r.RowState = s)
        AddWaitEdit.Text = n(DataRowState.Added).ToString() : EditWaitEdit.Text = n(DataRowState.Modified).ToString() : DeleteWaitEdit.Text = n(DataRowState.Deleted).ToString()
    End Sub

    ''' <summary>Insert adds a line dated and described as the one before (or the working date); Delete removes the line in focus.</summary>
    Private Sub DetailGrid_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Insert Then
            ' Deleted rows are skipped because reading their fields throws.
            Dim prev = dtLMoi.Rows.Cast(Of DataRow)().LastOrDefault(Function(r) r.RowState <> DataRowState.Deleted)
            ' Values are positional: Id, ngay_ct, dien_giai, tk_no, ma_dtpn_no, so_tien, with
            ' tk_co left null. The amount 0 makes Save refuse the line until a positive amount is
            ' typed.
            dtLMoi.Rows.Add(Nothing, If(prev Is Nothing, G.Von_bang_ngay.Date, prev("ngay_ct")), If(prev Is Nothing, Nothing, prev("dien_giai")), Nothing, Nothing, 0D)
            DetailGridView.FocusedRowHandle = DetailGridView.RowCount - 1
        ElseIf e.KeyCode = Keys.Delete AndAlso Not DetailGrid.IsCurrentCellInEditMode AndAlso DetailGridView.GetFocusedDataRow() IsNot Nothing Then
            ' An added row is removed outright; a loaded row is only marked Deleted, so
            ' ShowPending counts it.
            DetailGridView.GetFocusedDataRow().Delete()
        End If
    End Sub

    ''' <summary>
    ''' Saves the payment (code PC): each line debits its account and partner, the cash or bank account
    ''' chosen is credited. Refused: no credit account, no line, an amount not above 0, an unknown
    ''' account, a line dated in a locked month or closed books.
    ''' </summary>
    Private Sub SaveButton_Click(sender As Object, e As EventArgs)
        ' Commits the cell being edited into its row before the rows are checked.
        DetailGrid.EndEdit()
        sTKCoCTu = AccValue(CategoryLookup)
        Dim lines = dtLMoi.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted).ToList()
        ' The nested If yields the first failing message in order (credit account, then any line,
        ' then each line's date and amount), or "" when all pass. Example: with no account and no
        ' lines, only the account message is shown.
        If VcRefused(If(sTKCoCTu = "", "Chọn tài khoản có (tiền).", If(lines.Count = 0, "Phiếu chi chưa có dòng nào.",
            If(lines.Any(Function(r) IsDBNull(r("so_tien")) OrElse CDec(r("so_tien")) <= 0 OrElse IsDBNull(r("ngay_ct"))), "Mỗi dòng cần ngày và số tiền lớn hơn 0.", "")))) Then Return
        ' Each distinct date is checked once against the accounts of all lines plus the credit
        ' account; lines on two dates give two checks. A null tk_no becomes "".
        For Each d In lines.Select(Function(r) CDate(r("ngay_ct")).Date).Distinct()
            If VcLinesRefused(d, lines.Select(Function(r) If(r("tk_no"), "").ToString()).Concat({sTKCoCTu}).ToArray()) Then Return
        Next
        ' Only lines that are not deleted are passed. kieu_ct takes the form's caption, and every
        ' line gets the same tk_co.
        VcSave(sMa_ctCTu, sMa_KTCTu, lines.Select(Function(r) New Dictionary(Of String, Object) From {{"ngay_ct", r("ngay_ct")}, {"kieu_ct", Text}, {"dien_giai", r("dien_giai")},
            {"tk_no", r("tk_no")}, {"ma_dtpn_no", r("ma_dtpn_no")}, {"tk_co", sTKCoCTu}, {"so_tien", r("so_tien")}}))
        ' Reloading from the database resets the row states to Unchanged, which zeroes the
        ' counters and stops the close prompt.
        LoadVoucher(sMa_KTCTu)
    End Sub

    ''' <summary>The next saved payment voucher of the month and user chosen (any month, any user when checked); after the last, the first.</summary>
    Private Sub NextButton_Click(sender As Object, e As EventArgs)
        ' A flag of 1 turns off the month or user filter. The month is Val of the combo text, so
        ' "7" gives 7, and only the month is compared, not the year.
        Dim nums = AccQuery("SELECT DISTINCT so_ct FROM Ct WHERE ma_ct = @p0 AND (@p1 = 1 OR MONTH(ngay_ct) = @p2) AND (@p3 = 1 OR nguoi_lap = @p4) ORDER BY so_ct",
            {sMa_ctCTu, If(AllDocumentsCheck.Checked, 1, 0), CInt(Val(MonthCombo.Text)), If(AllUsersCheck.Checked, 1, 0), UserCombo.Text}).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToList()
        If nums.Count = 0 Then MsgBox("Không có phiếu chi nào.", MsgBoxStyle.Information) : Return
        ' Picks the first number above the current one in ordinal order, otherwise wraps to the
        ' first. Example: with "001", "002" and "003" and "003" shown, it loads "001".
        LoadVoucher(If(nums.FirstOrDefault(Function(x) String.CompareOrdinal(x, sMa_KTCTu) > 0), nums(0)))
    End Sub

    Private Sub ExitButton_Click(sender As Object, e As EventArgs)
        Close()
    End Sub

    Private Sub PayableVoucherForm_FormClosing(sender As Object, e As FormClosingEventArgs)
        ' GetChanges is Nothing only when no row is added, modified or deleted. Cancel keeps the
        ' form and its connection.
        If dtLMoi IsNot Nothing AndAlso dtLMoi.GetChanges() IsNot Nothing AndAlso MsgBox("Phiếu chi chưa lưu. Thoát?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then e.Cancel = True
        If Not e.Cancel AndAlso cnndct IsNot Nothing Then cnndct.Dispose()
    End Sub

    Private Sub CategoryLookup_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub DeleteWaitEdit_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub DeleteWaitEdit_Enter(sender As Object, e As EventArgs)
        ' Selects the whole counter on focus so typing replaces it.
        CType(sender, TextBox).SelectAll()
    End Sub
    Private Sub EditWaitEdit_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub EditWaitEdit_Enter(sender As Object, e As EventArgs)
        CType(sender, TextBox).SelectAll()
    End Sub
    Private Sub MonthCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub UserCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

End Class
