Imports System.Data.SqlClient
Imports ADODB
Imports System.Resources

Public NotInheritable Class DebtBalanceForm
    ''' <summary>
    ''' Connection passed to taoketnoi at every refresh; the adapter below then queries through it,
    ''' and FormClosing disposes it if it is set.
    ''' </summary>
    Dim IxravexConnection As SqlConnection
    Private DA As SqlDataAdapter
    ''' <summary>
    ''' Replaced with a new table at every refresh, so the grid always shows the balances read last,
    ''' not rows edited in place.
    ''' </summary>
    Private DT As DataTable

    Dim SelectMa_dt As Integer
    Dim SelectMa_tk As Integer
    Dim L_Ma_dtpn As String
    Dim L_MA_TK As String
    Dim L_tenTK As String

    ''' <summary>
    ''' The four amounts read from the boxes at save: VndDebtEdit to l_tkno (Du_no), VndCreditEdit
    ''' to l_tkco (Du_co), UsdDebtEdit to l_tkonno (Du_no_nt) and txt_UsdDuCo to l_tkonco
    ''' (Du_co_nt).
    ''' </summary>
    Dim l_tkonco As Double
    Dim l_tkonno As Double
    Dim l_tkco As Double
    Dim l_tkno As Double
    ''' <summary>
    ''' Set True when Enter on the grid loads a row into the boxes, and set False again after a
    ''' save.
    ''' </summary>
    Dim l_XLDL As Boolean

    ''' <summary>
    ''' Under Just My Code the debugger steps over this constructor, including the handler wiring
    ''' below.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' AddHandler dereferences the controls that InitializeComponent creates, so all wiring
        ' must stay after that call or it throws a NullReferenceException.
        AddHandler Me.FormClosing, AddressOf DebtBalanceForm_FormClosing
        AddHandler Me.Load, AddressOf DebtBalanceForm_Load
        ' Each handler is attached once here; attaching the same one again elsewhere would make it
        ' run twice per event.
        AddHandler UsdDebtEdit.KeyDown, AddressOf UsdDebtEdit_KeyDown
        AddHandler UsdDebtEdit.Enter, AddressOf UsdDebtEdit_Enter
        AddHandler NextButton.Click, AddressOf NextButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler CheckGrid.KeyDown, AddressOf CheckGrid_KeyDown
        AddHandler PartnerLookUp.KeyDown, AddressOf PartnerLookUp_KeyDown
        AddHandler txt_UsdDuCo.KeyDown, AddressOf txt_UsdDuCo_KeyDown
        AddHandler txt_UsdDuCo.Enter, AddressOf txt_UsdDuCo_Enter
        AddHandler AccountLookUp.KeyDown, AddressOf AccountLookUp_KeyDown
        AddHandler VndCreditEdit.KeyDown, AddressOf VndCreditEdit_KeyDown
        AddHandler VndCreditEdit.Enter, AddressOf VndCreditEdit_Enter
        AddHandler VndDebtEdit.KeyDown, AddressOf VndDebtEdit_KeyDown
        AddHandler VndDebtEdit.Enter, AddressOf VndDebtEdit_Enter
        AddHandler HideUsdCheck.CheckedChanged, AddressOf HideUsdCheck_CheckedChanged
        AddHandler AddPartnerButton.Click, AddressOf AddPartnerButton_Click
        AddHandler RefreshButton.Click, AddressOf RefreshButton_Click
    End Sub

    ''' <summary>The day the opening balances stand at: the first day of the working year.</summary>
    Private ReadOnly Property OpeningDay As Date
        Get
            ' Built again on each read, so load, save and delete all use the same day; the Date
            ' constructor throws if N() gives a year outside 1 to 9999.
            Return New Date(N(), 1, 1)
        End Get
    End Property

    Private Sub DebtBalanceForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Load runs the same refresh, so the lookups and the grid are filled before the user types
        ' anything.
        RefreshButton_Click(sender, e)
    End Sub

    Private Sub DebtBalanceForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        ' Guarded because the connection is only set once a refresh has run.
        If IxravexConnection IsNot Nothing Then IxravexConnection.Dispose()
    End Sub

    ''' <summary>The lookups and the year's opening balances (So_du_dtpn) read again.</summary>
    Private Sub RefreshButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(PartnerLookUp, SqlPartners)
        AccFill(AccountLookUp, SqlAccounts)
        taoketnoi(IxravexConnection)
        ' The LEFT JOIN keeps balance rows whose partner code is not in dmdtpn; for those rows
        ' Ten_dtpn comes back null.
        DA = New SqlDataAdapter("SELECT s.Ma_dtpn, d.Ten_dtpn, s.Tk, s.Du_no, s.Du_co, s.Du_no_nt, s.Du_co_nt FROM So_du_dtpn s LEFT JOIN dmdtpn d ON d.Ma_dtpn = s.Ma_dtpn WHERE s.Ngay = @p0 ORDER BY s.Ma_dtpn, s.Tk", IxravexConnection)
        DA.SelectCommand.Parameters.AddWithValue("@p0", OpeningDay)
        DT = New DataTable
        DA.Fill(DT)
        ' Each argument is a "field|caption" pair for one grid column.
        CatGrid(CheckGrid, DT, "Ma_dtpn|Đối tượng", "Ten_dtpn|Tên đối tượng", "Tk|Tài khoản", "Du_no|Dư nợ", "Du_co|Dư có", "Du_no_nt|Dư nợ USD", "Du_co_nt|Dư có USD")
        ' Applies the checkbox again to the columns the grid now has, so the USD columns stay
        ' hidden after a reload while the box is checked.
        HideUsdCheck_CheckedChanged(sender, e)
    End Sub

    ''' <summary>The next partner: the fields emptied.</summary>
    Private Sub NextButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Clears the names and the four amounts; the two lookups are cleared on the next line.
        For Each c In {PartnerNameEdit, txt_Tentk, VndDebtEdit, VndCreditEdit, UsdDebtEdit, txt_UsdDuCo}
            c.EditValue = Nothing
        Next
        PartnerLookUp.EditValue = Nothing : AccountLookUp.EditValue = Nothing
        PartnerLookUp.Focus()
    End Sub

    ''' <summary>Writes the partner's opening balance on the account; no partner or account of the catalogs, or both a debit and a credit, is refused.</summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        L_Ma_dtpn = AccValue(PartnerLookUp) : L_MA_TK = AccValue(AccountLookUp)
        l_tkno = VcNum(VndDebtEdit) : l_tkco = VcNum(VndCreditEdit) : l_tkonno = VcNum(UsdDebtEdit) : l_tkonco = VcNum(txt_UsdDuCo)
        ' In a one-line If, the refusal, the focus and the Return all run only when the condition
        ' is true, so nothing is written for an unknown code.
        If Not CatHas("dmdtpn", "Ma_dtpn = @p0", L_Ma_dtpn) OrElse Not CatHas("dmtk", "Tk = @p0", L_MA_TK) Then CatRefuse("Chưa chọn đối tượng hoặc tài khoản.") : PartnerLookUp.Focus() : Return
        ' A row with debit 5,000,000 and credit 0 passes, and so does one with both zero, but
        ' debit 5,000,000 with credit 200 is refused. The USD pair is not checked here.
        If l_tkno <> 0 AndAlso l_tkco <> 0 Then CatRefuse("Chỉ nhập dư nợ hoặc dư có.") : VndDebtEdit.Focus() : Return
        ' The values match the column names by position. Ngay, Tk and Ma_dtpn come first, the same
        ' triple the Delete key matches on.
        CatWrite("So_du_dtpn", 3, {"Ngay", "Tk", "Ma_dtpn", "Du_no", "Du_co", "Du_no_nt", "Du_co_nt"}, {OpeningDay, L_MA_TK, L_Ma_dtpn, l_tkno, l_tkco, l_tkonno, l_tkonco})
        l_XLDL = False
        ' Reloads before clearing the boxes, so the saved row is in the grid when focus returns to
        ' the partner lookup.
        RefreshButton_Click(sender, e)
        NextButton_Click(sender, e)
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Enter brings the row in focus into the fields to be changed; Delete removes it.</summary>
    Private Sub CheckGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim r = CheckGridView.GetFocusedDataRow()
        ' When the grid is empty there is no focused row, so neither key does anything.
        If r Is Nothing Then Return
        If e.KeyCode = Keys.Enter Then
            PartnerLookUp.EditValue = r("Ma_dtpn") : AccountLookUp.EditValue = r("Tk")
            ' The query has no account name column, so the name is read from dmtk by the row's Tk.
            PartnerNameEdit.EditValue = r("Ten_dtpn") : txt_Tentk.EditValue = VcText("SELECT Ten_tk FROM dmtk WHERE Tk = @p0", r("Tk"))
            VndDebtEdit.EditValue = r("Du_no") : VndCreditEdit.EditValue = r("Du_co") : UsdDebtEdit.EditValue = r("Du_no_nt") : txt_UsdDuCo.EditValue = r("Du_co_nt")
            l_XLDL = True
            VndDebtEdit.Focus()
        ElseIf e.KeyCode = Keys.Delete AndAlso MsgBox("Xóa số dư của " & r("Ma_dtpn") & "?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Ok Then
            ' Every loaded row has Ngay equal to OpeningDay, so the triple picks out exactly the
            ' focused row's balance.
            AccExec("DELETE FROM So_du_dtpn WHERE Ngay = @p0 AND Tk = @p1 AND Ma_dtpn = @p2", OpeningDay, r("Tk"), r("Ma_dtpn"))
            RefreshButton_Click(sender, e)
        End If
    End Sub

    Private Sub PartnerLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' The name is read only on Enter, while AccEnterTab runs for every key.
        If e.KeyCode = Keys.Enter Then PartnerNameEdit.EditValue = VcText("SELECT Ten_dtpn FROM dmdtpn WHERE Ma_dtpn = @p0", AccValue(PartnerLookUp))
        AccEnterTab(e)
    End Sub

    Private Sub AccountLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then txt_Tentk.EditValue = VcText("SELECT Ten_tk FROM dmtk WHERE Tk = @p0", AccValue(AccountLookUp))
        AccEnterTab(e)
    End Sub

    Private Sub UsdDebtEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub txt_UsdDuCo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VndCreditEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VndDebtEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>An amount box entered has its text selected, to be typed over.</summary>
    Private Sub UsdDebtEdit_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' The four amount boxes each select their own text on entry, so a typed value replaces the
        ' old amount instead of being appended to it.
        UsdDebtEdit.SelectAll()
    End Sub

    Private Sub txt_UsdDuCo_Enter(ByVal sender As Object, ByVal e As EventArgs)
        txt_UsdDuCo.SelectAll()
    End Sub

    Private Sub VndCreditEdit_Enter(ByVal sender As Object, ByVal e As EventArgs)
        VndCreditEdit.SelectAll()
    End Sub

    Private Sub VndDebtEdit_Enter(ByVal sender As Object, ByVal e As EventArgs)
        VndDebtEdit.SelectAll()
    End Sub

    ''' <summary>Hides (or shows again) the USD boxes and columns.</summary>
    Private Sub HideUsdCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        For Each c As Control In {UsdDebtLabel, UsdDebtEdit, UsdCreditLabel, txt_UsdDuCo}
            c.Visible = Not HideUsdCheck.Checked
        Next
        For Each c In {"Du_no_nt", "Du_co_nt"}
            ' Checked for Nothing because the grid may not have these columns yet when the handler
            ' runs.
            If CheckGridView.Columns(c) IsNot Nothing Then CheckGridView.Columns(c).Visible = Not HideUsdCheck.Checked
        Next
    End Sub

    ''' <summary>Opens the partner catalog (PartnerEditForm); the partners added are offered at once.</summary>
    Private Sub AddPartnerButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Using disposes the dialog once it closes.
        Using f As New PartnerEditForm()
            f.ShowDialog(Me)
        End Using
        ' The partner list is filled again however the dialog was closed, so new codes can be
        ' picked without a refresh.
        AccFill(PartnerLookUp, SqlPartners)
    End Sub
End Class
