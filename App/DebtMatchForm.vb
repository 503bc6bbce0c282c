' Enters and reviews the opening balances kept in So_du_hd, one row per partner, account and
' contract, all dated on OpeningDay. Loading fills the three lookups and shows the balances. Enter
' on the partner lookup narrows the grid, Enter on a grid row copies it into the edit boxes, and
' Delete removes it. Saving checks the three codes against their catalogs, writes the row and
' clears the boxes for the next contract. The SaveMode flag is raised by the amount boxes, cleared
' by NextDetailButton_Click and checked when the form closes.
Imports System.Data.SqlClient

Public NotInheritable Class DebtMatchForm
    '=========Khai bao bien toan cuc cua form=================

    Dim Conn As SqlConnection
    ''' <summary>
    ''' The adapter and table behind the balance grid; ShowBalances replaces both on each call.
    ''' </summary>
    Dim Da As SqlDataAdapter
    Dim Dt As DataTable
    Dim vitri As Integer

    Dim sRow As Integer
    Dim Masothue As String
    Dim Magocdtpn As String
    ''' <summary>
    ''' The partner code, read again from PartnerCodeLookUp by each handler before it is used.
    ''' </summary>
    Dim Madtpn As String
    ''' <summary>
    ''' Holds the code read from DocumentCodeLookUp, which is matched against So_hop_dong.
    ''' </summary>
    Dim Matk_i_ct As String
    Dim Matk_i As String
    Dim UsdDuNo_Dtpn As Double
    Dim USDDuNo_ct As Double
    Dim UsdDuCo_dtpn As Double
    Dim UsdDuCo_ct As Double

    ''' <summary>
    ''' True once any amount box has changed; it stays true until NextDetailButton_Click clears it.
    ''' </summary>
    Dim SaveMode As Boolean

    Public Sub New()
        InitializeComponent()

        ' Each handler is attached once here, per instance, instead of through Handles clauses.
        AddHandler MyBase.FormClosing, AddressOf DebtMatchForm_FormClosing
        AddHandler MyBase.Load, AddressOf DebtMatchForm_Load
        AddHandler UsdDebtNoEdit.KeyDown, AddressOf UsdDebtNoEdit_KeyDown
        AddHandler UsdDebtNoEdit.EditValueChanged, AddressOf UsdDebtNoEdit_EditValueChanged
        AddHandler NextDetailButton.Click, AddressOf NextDetailButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler DetailGrid.KeyDown, AddressOf DetailGrid_KeyDown
        AddHandler PartnerCodeLookUp.KeyDown, AddressOf PartnerCodeLookUp_KeyDown
        AddHandler txt_UsdDuCo.KeyDown, AddressOf txt_UsdDuCo_KeyDown
        AddHandler txt_UsdDuCo.EditValueChanged, AddressOf txt_UsdDuCo_EditValueChanged
        AddHandler AccountCodeLookUp.KeyDown, AddressOf AccountCodeLookUp_KeyDown
        AddHandler VendorCreditCoEdit.KeyDown, AddressOf VendorCreditCoEdit_KeyDown
        AddHandler VendorCreditCoEdit.EditValueChanged, AddressOf VendorCreditCoEdit_EditValueChanged
        AddHandler VendorDebtNoEdit.KeyDown, AddressOf VendorDebtNoEdit_KeyDown
        AddHandler VendorDebtNoEdit.EditValueChanged, AddressOf VendorDebtNoEdit_EditValueChanged
        AddHandler HideUsdCheck.CheckedChanged, AddressOf HideUsdCheck_CheckedChanged
        AddHandler DocumentCodeLookUp.KeyDown, AddressOf DocumentCodeLookUp_KeyDown
        AddHandler AddDocumentButton.Click, AddressOf AddDocumentButton_Click
        AddHandler AddPartnerButton.Click, AddressOf AddPartnerButton_Click
        AddHandler ListButton.Click, AddressOf ListButton_Click
    End Sub

    ''' <summary>The day the opening balances stand at: the first day of the working year.</summary>
    Private ReadOnly Property OpeningDay As Date
        Get
            ' Every select, write and delete in the form uses this day, so balances stored under
            ' other dates never appear here.
            Return New Date(N(), 1, 1)
        End Get
    End Property

    Private Sub DebtMatchForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' The lookups are filled before ShowBalances because it reads PartnerCodeLookUp; at load
        ' nothing is chosen yet, so the grid starts with every partner.
        AccFill(PartnerCodeLookUp, SqlPartners)
        AccFill(AccountCodeLookUp, SqlAccounts)
        AccFill(DocumentCodeLookUp, "SELECT So_hop_dong, Noi_dung FROM Vc_hop_dong ORDER BY So_hop_dong")
        ShowBalances()
    End Sub

    ''' <summary>A balance typed but not saved is lost only if the user agrees.</summary>
    Private Sub DebtMatchForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        ' Returning on Cancel also skips the Dispose below, so the connection stays usable while
        ' the form stays open.
        If SaveMode AndAlso MsgBox("Số dư đang nhập chưa được lưu. Thoát?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then e.Cancel = True : Return
        If Conn IsNot Nothing Then Conn.Dispose()
    End Sub

    ''' <summary>The partner's opening balances by contract (So_du_hd), every partner's when none is chosen.</summary>
    Private Sub ShowBalances()
        taoketnoi(Conn)
        Madtpn = AccValue(PartnerCodeLookUp)
        ' An empty code makes @p1 = '' true, so the Ma_dtpn test no longer filters: with Madtpn ""
        ' every row for the day is returned.
        Da = New SqlDataAdapter("SELECT Ma_dtpn, Tk, So_hop_dong, Du_no, Du_co, Du_no_nt, Du_co_nt FROM So_du_hd WHERE Ngay = @p0 AND (@p1 = '' OR Ma_dtpn = @p1) ORDER BY Ma_dtpn, Tk, So_hop_dong", Conn)
        Da.SelectCommand.Parameters.AddWithValue("@p0", OpeningDay) : Da.SelectCommand.Parameters.AddWithValue("@p1", Madtpn)
        Dt = New DataTable
        Da.Fill(Dt)
        ' Columns are cleared so that CatGrid lays out fresh ones, because ListButton_Click shows
        ' a different set of columns in the same view.
        DetailGridView.Columns.Clear()
        CatGrid(DetailGrid, Dt, "Ma_dtpn|Đối tượng", "Tk|Tài khoản", "So_hop_dong|Hợp đồng", "Du_no|Dư nợ", "Du_co|Dư có", "Du_no_nt|Dư nợ USD", "Du_co_nt|Dư có USD")
        ' Called directly so that the hide-USD choice also applies to the columns just recreated,
        ' which would otherwise show.
        HideUsdCheck_CheckedChanged(Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>The reconciliation of the partner chosen (on the account, all when none) from the start of the year to the working date: by contract the opening balance, the debits, the credits and the closing balance.</summary>
    Private Sub ListButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Madtpn = AccValue(PartnerCodeLookUp) : Matk_i = AccValue(AccountCodeLookUp)
        If Madtpn = "" Then CatRefuse("Chưa chọn đối tượng.") : PartnerCodeLookUp.Focus() : Return
        ' Opening rows count Du_no minus Du_co, and ledger rows add Ps_no and subtract Ps_co. For
        ' example, an opening of 100 with debits of 50 and credits of 30 gives Du_dau 100 and
        ' Du_cuoi 120. Tk LIKE prefix% lets account 131 include 1311, and an empty account matches
        ' every account. Ledger rows with no contract are grouped under ''. Dates run from
        ' OpeningDay through @p3 inclusive.
        Dim t = AccQuery("SELECT h.So_hop_dong, SUM(h.Dau) AS Du_dau, SUM(h.Ps_no) AS Ps_no, SUM(h.Ps_co) AS Ps_co, SUM(h.Dau + h.Ps_no - h.Ps_co) AS Du_cuoi FROM (" &
            "SELECT So_hop_dong, Du_no - Du_co AS Dau, 0 AS Ps_no, 0 AS Ps_co FROM So_du_hd WHERE Ngay = @p0 AND Ma_dtpn = @p1 AND Tk LIKE @p2 " &
            "UNION ALL SELECT ISNULL(so_hop_dong, ''), 0, Ps_no, Ps_co FROM v_so_cai WHERE Ma_dtpn = @p1 AND Tk LIKE @p2 AND ngay_ct >= @p0 AND ngay_ct <= @p3) h " &
            "GROUP BY h.So_hop_dong ORDER BY h.So_hop_dong", {OpeningDay, Madtpn, Matk_i & "%", G.Von_bang_ngay})
        ' This result has no Du_no column, so DetailGrid_KeyDown ignores Enter and Delete while it
        ' is shown.
        DetailGridView.Columns.Clear()
        CatGrid(DetailGrid, t, "So_hop_dong|Hợp đồng", "Du_dau|Dư đầu kỳ", "Ps_no|Phát sinh nợ", "Ps_co|Phát sinh có", "Du_cuoi|Dư cuối kỳ")
    End Sub

    ''' <summary>The next contract of the same partner and account: the contract and amounts emptied.</summary>
    Private Sub NextDetailButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Emptying the amount boxes raises their EditValueChanged handlers, which set SaveMode to
        ' True, so SaveMode must be reset after this loop.
        For Each c In {DocumentNameEdit, VendorDebtNoEdit, VendorCreditCoEdit, UsdDebtNoEdit, txt_UsdDuCo}
            c.EditValue = Nothing
        Next
        DocumentCodeLookUp.EditValue = Nothing
        SaveMode = False
        DocumentCodeLookUp.Focus()
    End Sub

    ''' <summary>Writes the partner's opening balance on the account for the contract; a partner, account or contract not in the catalogs is refused.</summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Madtpn = AccValue(PartnerCodeLookUp) : Matk_i = AccValue(AccountCodeLookUp) : Matk_i_ct = AccValue(DocumentCodeLookUp)
        ' OrElse stops at the first code not found in its catalog, and one message covers all
        ' three cases.
        If Not CatHas("dmdtpn", "Ma_dtpn = @p0", Madtpn) OrElse Not CatHas("dmtk", "Tk = @p0", Matk_i) OrElse Not CatHas("Vc_hop_dong", "So_hop_dong = @p0", Matk_i_ct) Then
            CatRefuse("Chưa chọn đối tượng, tài khoản hoặc hợp đồng.") : PartnerCodeLookUp.Focus() : Return
        End If
        USDDuNo_ct = VcNum(UsdDebtNoEdit) : UsdDuCo_ct = VcNum(txt_UsdDuCo)
        ' The first four columns named are the same four that the Delete key matches on in
        ' DetailGrid_KeyDown.
        CatWrite("So_du_hd", 4, {"Ngay", "Tk", "Ma_dtpn", "So_hop_dong", "Du_no", "Du_co", "Du_no_nt", "Du_co_nt"}, {OpeningDay, Matk_i, Madtpn, Matk_i_ct, VcNum(VendorDebtNoEdit), VcNum(VendorCreditCoEdit), USDDuNo_ct, UsdDuCo_ct})
        ' The grid is refreshed first, then the boxes are cleared; clearing them resets SaveMode,
        ' so closing after a save gives no warning.
        ShowBalances()
        NextDetailButton_Click(sender, e)
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Enter brings a balance row into the fields to be changed; Delete removes it.</summary>
    Private Sub DetailGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim r = DetailGridView.GetFocusedDataRow()
        ' Ignores keys when no row is focused, or when the grid holds the reconciliation instead
        ' of the balances.
        If r Is Nothing OrElse Not r.Table.Columns.Contains("Du_no") Then Return
        If e.KeyCode = Keys.Enter Then
            PartnerCodeLookUp.EditValue = r("Ma_dtpn") : AccountCodeLookUp.EditValue = r("Tk") : DocumentCodeLookUp.EditValue = r("So_hop_dong")
            ' Setting these amounts raises EditValueChanged, so SaveMode becomes True and closing
            ' asks for confirmation even when nothing was retyped.
            VendorDebtNoEdit.EditValue = r("Du_no") : VendorCreditCoEdit.EditValue = r("Du_co") : UsdDebtNoEdit.EditValue = r("Du_no_nt") : txt_UsdDuCo.EditValue = r("Du_co_nt")
            VendorDebtNoEdit.Focus()
        ElseIf e.KeyCode = Keys.Delete AndAlso MsgBox("Xóa số dư hợp đồng " & r("So_hop_dong") & "?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Ok Then
            ' Deletes by the row's own account, partner and contract on OpeningDay, so only that
            ' one contract balance goes.
            AccExec("DELETE FROM So_du_hd WHERE Ngay = @p0 AND Tk = @p1 AND Ma_dtpn = @p2 AND So_hop_dong = @p3", OpeningDay, r("Tk"), r("Ma_dtpn"), r("So_hop_dong"))
            ShowBalances()
        End If
    End Sub

    Private Sub PartnerCodeLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Other keys return here, before AccEnterTab is reached.
        If e.KeyCode <> Keys.Enter Then Return
        PartnerNameEdit.EditValue = VcText("SELECT Ten_dtpn FROM dmdtpn WHERE Ma_dtpn = @p0", AccValue(PartnerCodeLookUp))
        ' The grid is narrowed to the partner just chosen, or shows every partner when the code is
        ' empty.
        ShowBalances()
        AccEnterTab(e)
    End Sub

    Private Sub AccountCodeLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then txt_Tentk.EditValue = VcText("SELECT Ten_tk FROM dmtk WHERE Tk = @p0", AccValue(AccountCodeLookUp))
        AccEnterTab(e)
    End Sub

    Private Sub DocumentCodeLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then DocumentNameEdit.EditValue = VcText("SELECT Noi_dung FROM Vc_hop_dong WHERE So_hop_dong = @p0", AccValue(DocumentCodeLookUp))
        AccEnterTab(e)
    End Sub

    Private Sub UsdDebtNoEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub txt_UsdDuCo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VendorCreditCoEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VendorDebtNoEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>An amount typed marks the entry as not saved.</summary>
    Private Sub UsdDebtNoEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Each of the four amount boxes sets this flag; only NextDetailButton_Click clears it.
        SaveMode = True
    End Sub

    Private Sub txt_UsdDuCo_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        SaveMode = True
    End Sub

    Private Sub VendorCreditCoEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        SaveMode = True
    End Sub

    Private Sub VendorDebtNoEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        SaveMode = True
    End Sub

    ''' <summary>Hides (or shows again) the USD boxes and columns.</summary>
    Private Sub HideUsdCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        For Each c As Control In {UsdDebtNoLabel, UsdDebtNoEdit, UsdCreditCoLabel, txt_UsdDuCo}
            c.Visible = Not HideUsdCheck.Checked
        Next
        For Each c In {"Du_no_nt", "Du_co_nt"}
            ' The null check matters because only the balance view has these columns; the
            ' reconciliation view has none.
            If DetailGridView.Columns(c) IsNot Nothing Then DetailGridView.Columns(c).Visible = Not HideUsdCheck.Checked
        Next
    End Sub

    ''' <summary>Opens the contract catalog (ContractEntryForm); the contracts added are offered at once.</summary>
    Private Sub AddDocumentButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Using f As New ContractEntryForm()
            f.ShowDialog(Me)
        End Using
        ' Reloaded whatever the dialog returns, so contracts added there can be chosen at once.
        AccFill(DocumentCodeLookUp, "SELECT So_hop_dong, Noi_dung FROM Vc_hop_dong ORDER BY So_hop_dong")
    End Sub

    ''' <summary>Opens the partner catalog (PartnerEditForm); the partners added are offered at once.</summary>
    Private Sub AddPartnerButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Using f As New PartnerEditForm()
            f.ShowDialog(Me)
        End Using
        ' Reloaded the same way after the dialog closes, whatever it returned.
        AccFill(PartnerCodeLookUp, SqlPartners)
    End Sub
End Class
