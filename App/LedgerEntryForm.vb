' Keeps the working year's opening cost balances in table ktcp, one line per account, cost factor
' and voucher code, with lookups on the catalogs dmtk, dmytcp and dmct. RefreshLists loads the
' three catalogs and the year's lines into DtMar, which the grid shows, and resets the browse
' position. Load, Save, the two catalog buttons and the refresh button all end in it. Each
' lookup's handler copies the catalog name into the box beside it, and Save's checks read those
' names. Next walks DtMar's rows into the fields so a line can be changed and saved again.
Imports System.Data.SqlClient

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl

Public NotInheritable Class LedgerEntryForm

#Region " SQL Connect & Declar "
    ''' <summary>
    ''' Handed to taoketnoi at load and disposed when the form closes; the grid's adapter reads
    ''' through it.
    ''' </summary>
    Dim Myconn As SqlConnection
    Dim DaMar As SqlDataAdapter

    Dim DtMar As DataTable

    ''' <summary>
    ''' Index in DtMar of the line Next last put into the fields; -1 after each reload, so the next
    ''' press shows row 0.
    ''' </summary>
    Dim VitriMar As Integer
    ''' <summary>
    ''' Row count of DtMar at the last reload; Next wraps around by it.
    ''' </summary>
    Dim ContMar As Integer
    Dim TachNgay As String
    Dim DateKT As String
    Dim MaNSD As String
    Dim Ma_nv As String
    Dim Dtd_Ma_ctu As String
    Dim Num_Usd_Value As Double
    Dim Num_Vnd_Value As Double
    Dim Num_Usd_No As Double
    Dim Num_Usd_Co As Double
    ''' <summary>
    ''' True while the USD boxes are hidden; Save then stores 0 for both USD balances.
    ''' </summary>
    Dim NhanUsd As Boolean
#End Region


#Region " Jobs "
    ''' <summary>The catalogs of the three lookups; the working year's opening cost balances (ktcp) in the grid.</summary>
    Private Sub LedgerEntryForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        taoketnoi(Myconn)
        RefreshLists()
    End Sub

    Private Sub LedgerEntryForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If Myconn IsNot Nothing Then Myconn.Dispose()
    End Sub

    Private Sub RefreshLists()
        AccFill(MatkLookUp, "SELECT Tk, Ten_tk FROM dmtk ORDER BY Tk")
        AccFill(MaytcpLookUp, "SELECT Ma_ytcp, Ten_ytcp FROM dmytcp ORDER BY Ma_ytcp")
        AccFill(MaCtLookUp, "SELECT ma_ct, ten_ct FROM dmct ORDER BY ma_ct")
        ' The year filter takes N() as @p0; the ORDER BY sets the order both the grid and Next go
        ' through.
        DaMar = New SqlDataAdapter("SELECT Tk, Ma_ytcp, Ma_ct, Du_no, Du_co, Du_no_nt, Du_co_nt FROM ktcp WHERE Nam = @p0 ORDER BY Tk, Ma_ytcp, Ma_ct", Myconn)
        DaMar.SelectCommand.Parameters.AddWithValue("@p0", N())
        DtMar = New DataTable
        DaMar.Fill(DtMar)
        KtcpGrid.DataSource = DtMar
        ContMar = DtMar.Rows.Count
        VitriMar = -1
    End Sub

    ''' <summary>The name of the code in a lookup, from its catalog; "" for a code not there.</summary>
    Private Shared Function LookupName(ByVal l As GridLookUpEdit) As String
        Dim code = l.Text.Trim()
        ' Takes the first catalog row whose column 0, as text, equals the trimmed text; column 1
        ' is the name. The cast needs the lookup's DataSource to be a DataTable.
        Dim r = CType(l.Properties.DataSource, DataTable).Rows.Cast(Of DataRow)().FirstOrDefault(Function(x) CStr(x(0)) = code)
        Return If(r Is Nothing OrElse IsDBNull(r(1)), "", CStr(r(1)))
    End Function

    ''' <summary>
    ''' Also hooked to TextChanged, so the name follows typing before a value is picked from the
    ''' list.
    ''' </summary>
    Private Sub MatkLookUp_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MatkLookUp.EditValueChanged, MatkLookUp.TextChanged
        txt_Tentk.Text = LookupName(MatkLookUp)
    End Sub

    Private Sub MaytcpLookUp_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MaytcpLookUp.EditValueChanged, MaytcpLookUp.TextChanged
        TenytcpText.Text = LookupName(MaytcpLookUp)
    End Sub

    Private Sub MaCtLookUp_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MaCtLookUp.EditValueChanged, MaCtLookUp.TextChanged
        TenctText.Text = LookupName(MaCtLookUp)
    End Sub

    ''' <summary>
    ''' The line's opening balances for the working year, replacing the line of the same account, cost factor
    ''' and voucher code; the USD balances count only while shown. An account not in the chart, a cost factor
    ''' or voucher code not in its catalog, or a line without balances is refused.
    ''' </summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveButton.Click
        Dim tk = MatkLookUp.Text.Trim(), ytcp = MaytcpLookUp.Text.Trim(), ct = MaCtLookUp.Text.Trim()
        ' Val reads the leading number of the text, so an empty box counts as 0.
        Dim duNo = Val(VndDuNoText.Text), duCo = Val(VndDuCoText.Text)
        Num_Usd_No = If(NhanUsd, 0, Val(UsdDuNoText.Text)) : Num_Usd_Co = If(NhanUsd, 0, Val(txt_UsdDuCo.Text))
        ' The checks run in order and the first fault found is shown. The account check reads
        ' txt_Tentk, which MatkLookUp's handler fills. A blank cost factor or voucher code passes
        ' and is stored blank.
        Dim fault = If(txt_Tentk.Text = "", "Tài khoản " & tk & " không có trong danh mục.",
                    If(ytcp <> "" AndAlso LookupName(MaytcpLookUp) = "", "Yếu tố chi phí " & ytcp & " chưa có trong danh mục.",
                    If(ct <> "" AndAlso LookupName(MaCtLookUp) = "", "Mã chứng từ " & ct & " chưa có trong danh mục.",
                    If(duNo = 0 AndAlso duCo = 0 AndAlso Num_Usd_No = 0 AndAlso Num_Usd_Co = 0, "Chưa nhập số dư.", ""))))
        If fault <> "" Then
            MsgBox(fault, MsgBoxStyle.Exclamation, Text)
            Return
        End If
        ' Deleting first keeps one line per year, account, cost factor and voucher code, so saving
        ' an existing key overwrites its balances.
        AccExec("DELETE FROM ktcp WHERE Nam = @p0 AND Tk = @p1 AND Ma_ytcp = @p2 AND Ma_ct = @p3", N(), tk, ytcp, ct)
        AccExec("INSERT INTO ktcp (Nam, Tk, Ma_ytcp, Ma_ct, Du_no, Du_co, Du_no_nt, Du_co_nt) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)",
                N(), tk, ytcp, ct, duNo, duCo, Num_Usd_No, Num_Usd_Co)
        ' The reload resets VitriMar, so Next starts again at the first line; the three codes stay
        ' in the lookups for the next entry.
        RefreshLists()
        VndDuNoText.Text = "" : VndDuCoText.Text = "" : UsdDuNoText.Text = "" : txt_UsdDuCo.Text = ""
        MatkLookUp.Focus()
    End Sub

    ''' <summary>The next line of the grid (after the last, the first) into the fields, to change it.</summary>
    Private Sub NextDtButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NextDtButton.Click
        If ContMar = 0 Then Return
        ' Example: with 3 lines, VitriMar -1 gives 0, 1 gives 2, and 2 wraps to 0.
        VitriMar = (VitriMar + 1) Mod ContMar
        Dim r = DtMar.Rows(VitriMar)
        ' Setting EditValue fires the lookup handlers, which refill the three name boxes.
        MatkLookUp.EditValue = r("Tk") : MaytcpLookUp.EditValue = r("Ma_ytcp") : MaCtLookUp.EditValue = r("Ma_ct")
        VndDuNoText.Text = CStr(r("Du_no")) : VndDuCoText.Text = CStr(r("Du_co"))
        UsdDuNoText.Text = CStr(r("Du_no_nt")) : txt_UsdDuCo.Text = CStr(r("Du_co_nt"))
        KtcpGridView.FocusedRowHandle = VitriMar
    End Sub

    Private Sub CreateYtcpButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CreateYtcpButton.Click
        AddToCatalog("dmytcp", "Ma_ytcp", "Ten_ytcp", MaytcpLookUp, TenytcpText)
    End Sub

    Private Sub CreateCtButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CreateCtButton.Click
        AddToCatalog("dmct", "ma_ct", "ten_ct", MaCtLookUp, TenctText)
    End Sub

    ''' <summary>The code typed in the lookup, with the name typed beside it, into its catalog when it is not there yet.</summary>
    Private Sub AddToCatalog(ByVal table As String, ByVal codeColumn As String, ByVal nameColumn As String, ByVal lookup As GridLookUpEdit, ByVal name As TextEdit)
        Dim code = lookup.Text.Trim(), text = name.Text.Trim()
        If code = "" OrElse text = "" Then
            MsgBox("Chưa nhập mã và tên.", MsgBoxStyle.Exclamation, Me.Text)
            Return
        End If
        ' Table and column names come from the callers' literals and are joined into the SQL; the
        ' code and name go as parameters. A code already in the catalog inserts nothing; then its
        ' catalog name replaces the typed one through the lookup handler.
        If LookupName(lookup) = "" Then AccExec("INSERT INTO " & table & " (" & codeColumn & ", " & nameColumn & ") VALUES (@p0, @p1)", code, text)
        RefreshLists()
        ' Set after the reload so the lookup selects the code from the refilled catalog.
        lookup.EditValue = code
    End Sub

    Private Sub ListRefreshButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListRefreshButton.Click
        RefreshLists()
    End Sub

    Private Sub CheckAnUsd_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckAnUsd.CheckedChanged
        NhanUsd = CheckAnUsd.Checked
        ' Only hides the four controls; their text stays, and Save ignores it while NhanUsd is
        ' set.
        For Each c As Control In {UsdDuNoLabel, UsdDuNoText, UsdDuCoLabel, txt_UsdDuCo}
            c.Visible = Not NhanUsd
        Next
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdThoat.Click
        Close()
    End Sub
#End Region
End Class
