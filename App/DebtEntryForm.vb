' Keeps opening work-in-progress amounts for each costing object and stage in Dd_dau_ky. Loading
' the form runs CmdRefresh_Click, which fills the lookups and the grid. Enter on a grid row copies
' that row into the edit boxes. Saving recomputes the Sum_ fields from the materials, labour and
' overhead boxes, replaces the row for the chosen stage and object, then refreshes. Enter in most
' boxes moves on through AccEnterTab, and the total box hands focus to the save button.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Public NotInheritable Class DebtEntryForm
    Dim cnSQL As SqlConnection
    Dim DmSQL As SqlDataAdapter
    Dim Ds As DataTable
    Dim Row As Integer
    Dim Mact As String
    Dim MaSp As String
    Dim MaDai As String
    Dim Des As String
    ''' <summary>
    ''' The Sum_ fields hold the last amounts parsed from the boxes; DdDnNlEdit_EditValueChanged is
    ''' the only code that sets them.
    ''' </summary>
    Dim Sum_TONG As Double
    Dim Sum_SXC As Double
    Dim Sum_NVL As Double
    Dim Sum_NC As Double
    ''' <summary>
    ''' Set True when a grid row is brought back for editing or when the save's DELETE removed an
    ''' earlier row, and False on CmdNextDt.
    ''' </summary>
    Dim Sua As Boolean

    Public Sub New()
        InitializeComponent()
        AddHandler CmdNextDt.Click, AddressOf CmdNextDt_Click
        AddHandler CmdSave.Click, AddressOf CmdSave_Click
        AddHandler CmdExit.Click, AddressOf CmdExit_Click
        AddHandler TargetLookUp.KeyDown, AddressOf TargetLookUp_KeyDown
        AddHandler StageLookUp.KeyDown, AddressOf StageLookUp_KeyDown
        AddHandler DdDnNlEdit.KeyDown, AddressOf DdDnNlEdit_KeyDown
        AddHandler DdDnNlEdit.EditValueChanged, AddressOf DdDnNlEdit_EditValueChanged
        AddHandler CmdThemDTPN.Click, AddressOf CmdThemDTPN_Click
        AddHandler CmdRefresh.Click, AddressOf CmdRefresh_Click
        AddHandler DebtGrid.KeyDown, AddressOf DebtGrid_KeyDown
        AddHandler DdDnTongEdit.KeyDown, AddressOf DdDnTongEdit_KeyDown
        AddHandler DdDnSxcEdit.KeyDown, AddressOf DdDnSxcEdit_KeyDown
        AddHandler DdDnNcEdit.KeyDown, AddressOf DdDnNcEdit_KeyDown
        ' The lists show as the form opens.
        AddHandler Load, AddressOf CmdRefresh_Click
    End Sub

    ''' <summary>The costing objects, the stages (yyyyMM, months of the working year) and the opening work in progress kept.</summary>
    Private Sub CmdRefresh_Click(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(TargetLookUp, SqlCostObjects)
        Dim stages As New DataTable
        stages.Columns.Add("Giai_doan")
        ' Makes one stage for each month of G.Von_bang_ngay's year, with the month padded to two
        ' digits, so for year Y month 3 gives Y & "03".
        For m = 1 To 12 : stages.Rows.Add(G.Von_bang_ngay.Year & m.ToString("00")) : Next
        StageLookUp.Properties.ValueMember = "Giai_doan" : StageLookUp.Properties.DisplayMember = "Giai_doan" : StageLookUp.Properties.DataSource = stages
        ' Fills a default only when no stage is chosen, so a refresh after saving keeps the chosen
        ' stage.
        If AccValue(StageLookUp) = "" Then StageLookUp.EditValue = G.Von_bang_ngay.ToString("yyyyMM")
        ' The LEFT JOIN keeps rows whose object is missing from Dm_dtgt; their Ten_dtgt is then
        ' null.
        Ds = AccQuery("SELECT d.Giai_doan, d.Ma_dtgt, g.Ten_dtgt, d.Dd_nvl, d.Dd_nc, d.Dd_sxc, d.Dd_tong FROM Dd_dau_ky d LEFT JOIN Dm_dtgt g ON g.Ma_dtgt = d.Ma_dtgt ORDER BY d.Giai_doan, d.Ma_dtgt", {})
        DebtGrid.DataSource = Ds
        AccGridColumns(DebtGridView, {"Giai_doan|Giai đoạn|60", "Ma_dtgt|Đối tượng|70", "Ten_dtgt|Tên|150", "Dd_nvl|NVL|90", "Dd_nc|Nhân công|90", "Dd_sxc|SX chung|90", "Dd_tong|Tổng|90"})
    End Sub

    Private Sub CmdNextDt_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Clears the object and the amounts but keeps the stage, so several objects can be entered
        ' for one stage in a row.
        Sua = False
        TargetLookUp.EditValue = Nothing : TargetNameEdit.Text = ""
        For Each b In {DdDnNlEdit, DdDnNcEdit, DdDnSxcEdit, DdDnTongEdit} : b.Text = "" : Next
        TargetLookUp.Focus()
    End Sub

    ''' <summary>Keeps the object's opening work in progress at the stage (in place of what was kept there); refused without an object or a stage.</summary>
    Private Sub CmdSave_Click(ByVal sender As Object, ByVal e As EventArgs)
        MaSp = AccValue(TargetLookUp) : MaDai = AccValue(StageLookUp)
        If MaSp = "" OrElse MaDai = "" Then VBMsg.Msg.Msg("Chưa chọn đối tượng hoặc giai đoạn", "FF") : Return
        ' The handler is wired only to the materials box, so the sums are recomputed here to catch
        ' edits made only to labour or overheads.
        DdDnNlEdit_EditValueChanged(sender, e)
        ' The DELETE followed by the INSERT replaces any earlier row for the stage and object. Sua
        ' records whether such a row existed.
        Sua = AccExec("DELETE FROM Dd_dau_ky WHERE Giai_doan = @p0 AND Ma_dtgt = @p1", MaDai, MaSp) > 0
        AccExec("INSERT INTO Dd_dau_ky (Giai_doan, Ma_dtgt, Dd_nvl, Dd_nc, Dd_sxc, Dd_tong) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", MaDai, MaSp, Sum_NVL, Sum_NC, Sum_SXC, Sum_TONG)
        CmdRefresh_Click(sender, e)
    End Sub

    Private Sub CmdExit_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Adds the code typed as a costing object, named as in the name box.</summary>
    Private Sub CmdThemDTPN_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim code = TargetLookUp.Text.Trim()
        ' A blank code or one already in Dm_dtgt is ignored without a message. COUNT(*) always
        ' returns exactly one row, so Rows(0) exists.
        If code = "" OrElse CInt(AccQuery("SELECT COUNT(*) FROM Dm_dtgt WHERE Ma_dtgt = @p0", {code}).Rows(0)(0)) > 0 Then Return
        AccExec("INSERT INTO Dm_dtgt (Ma_dtgt, Ten_dtgt) VALUES (@p0, @p1)", code, TargetNameEdit.Text.Trim())
        AccFill(TargetLookUp, SqlCostObjects)
        ' Selects the new code again after the list is refilled.
        TargetLookUp.EditValue = code
    End Sub

    Private Sub TargetLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode <> Keys.Enter Then Return
        Dim t = AccQuery("SELECT Ten_dtgt FROM Dm_dtgt WHERE Ma_dtgt = @p0", {AccValue(TargetLookUp)})
        ' An unknown code leaves the name box as it was.
        If t.Rows.Count > 0 Then TargetNameEdit.Text = If(t.Rows(0)(0), "").ToString()
        AccEnterTab(e)
    End Sub

    Private Sub StageLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub DdDnNlEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>The total: materials, labour and overheads.</summary>
    Private Sub DdDnNlEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Val reads the leading number and gives 0 for blank or non-numeric text. For example,
        ' "12abc" becomes 12, and a blank box becomes 0.
        Sum_NVL = Val(DdDnNlEdit.Text) : Sum_NC = Val(DdDnNcEdit.Text) : Sum_SXC = Val(DdDnSxcEdit.Text)
        Sum_TONG = Sum_NVL + Sum_NC + Sum_SXC
        DdDnTongEdit.Text = Sum_TONG.ToString()
    End Sub

    ''' <summary>Enter on a row brings it back into the fields to be changed.</summary>
    Private Sub DebtGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim r = DebtGridView.GetFocusedDataRow()
        ' Does nothing when no row is focused.
        If e.KeyCode <> Keys.Enter OrElse r Is Nothing Then Return
        Sua = True
        StageLookUp.EditValue = r("Giai_doan") : TargetLookUp.EditValue = r("Ma_dtgt") : TargetNameEdit.Text = If(r("Ten_dtgt"), "").ToString()
        ' Dd_tong is not copied back; the total is worked out from these three boxes.
        DdDnNlEdit.Text = r("Dd_nvl").ToString() : DdDnNcEdit.Text = r("Dd_nc").ToString() : DdDnSxcEdit.Text = r("Dd_sxc").ToString()
    End Sub

    Private Sub DdDnTongEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Enter on the total box goes straight to the save button.
        If e.KeyCode = Keys.Enter Then CmdSave.Focus()
    End Sub

    Private Sub DdDnSxcEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub DdDnNcEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
End Class
