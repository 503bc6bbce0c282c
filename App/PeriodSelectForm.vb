Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Public NotInheritable Class PeriodSelectForm

#Region " Windows Form Designer generated code "

    Dim cn As SqlConnection

    Dim da As SqlDataAdapter
    ''' <summary>
    ''' Holds the balances table built by the last OK; each OK replaces it, and it serves as the
    ''' grid's data source.
    ''' </summary>
    Dim dt As DataTable
    Dim dttungphu As DataTable

#End Region

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached after InitializeComponent because the controls are created there;
        ' before it runs they are Nothing and AddHandler would throw NullReferenceException.
        AddHandler Me.Load, AddressOf PeriodSelectForm_Load
        AddHandler Cmd_OK.Click, AddressOf Cmd_OK_Click
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler Cbo_Madtpn4.KeyDown, AddressOf Cbo_Madtpn4_KeyDown
        AddHandler Cbo_Madtpn3.KeyDown, AddressOf Cbo_Madtpn3_KeyDown
        AddHandler Cbo_Madtpn1.KeyDown, AddressOf Cbo_Madtpn1_KeyDown
        AddHandler Cbo_Madtpn2.KeyDown, AddressOf Cbo_Madtpn2_KeyDown
        ' Grid keys come through ProcessGridKey rather than KeyDown.
        AddHandler Grid_ktdtpn.ProcessGridKey, AddressOf Grid_ktdtpn_ProcessGridKey
        AddHandler Cbo_Madtpn5.KeyDown, AddressOf Cbo_Madtpn5_KeyDown
    End Sub


    Private Sub PeriodSelectForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Each of the five combos gets its list here, before any OK, so Cmd_OK_Click can read
        ' every choice through AccValue.
        AccFill(Cbo_Madtpn1, SqlPartnerGroups)
        AccFill(Cbo_Madtpn2, SqlPartnerGroups1)
        AccFill(Cbo_Madtpn3, SqlMarketing)
        AccFill(Cbo_Madtpn4, SqlPartners)
        AccFill(Cbo_Madtpn5, SqlAccounts)
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' All five combo handlers behave the same way: each passes the key event to AccEnterTab.
    ''' </summary>
    Private Sub Cbo_Madtpn1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub Cbo_Madtpn2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub Cbo_Madtpn3_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub Cbo_Madtpn4_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub Cbo_Madtpn5_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>Enter on a row: its partner becomes the one chosen, and the balances are shown again for it.</summary>
    Private Sub Grid_ktdtpn_ProcessGridKey(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Negative row handles are skipped, which covers no focused row and group rows, so
        ' GetRowCellValue is only asked for a data row.
        If e.KeyCode <> Keys.Enter OrElse Grid_ktdtpn_View.FocusedRowHandle < 0 Then Return
        Dim ma = Convert.ToString(Grid_ktdtpn_View.GetRowCellValue(Grid_ktdtpn_View.FocusedRowHandle, "Ma"))
        ' In this single-line If, both the assignment and PerformClick run only when the code is
        ' non-empty, so Enter reruns the query for that partner; an empty code changes nothing.
        If ma <> "" Then Cbo_Madtpn4.EditValue = ma : Cmd_OK.PerformClick()
    End Sub

    ''' <summary>OK: the balances of the working year partner by partner, for the group, group 1, marketing, partner and account chosen; their names beside the choices.</summary>
    Private Sub Cmd_OK_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The range is the whole calendar year of G.Von_bang_ngay, e.g. a date in 2023 gives 1 Jan
        ' 2023 to 31 Dec 2023.
        Dim a As New List(Of Object), y = G.Von_bang_ngay.Year
        ' a gathers parameter values while w, the WHERE text, is built; the same list must go to
        ' AccBalances so each placeholder finds its value.
        Dim w = AccPartnerCondition(a, AccValue(Cbo_Madtpn1), AccValue(Cbo_Madtpn4), "", AccValue(Cbo_Madtpn2), AccValue(Cbo_Madtpn3))
        ' The account is a prefix match: choosing 131 passes 131% through AccArg, so sub-accounts
        ' such as 1311 are included too.
        If AccValue(Cbo_Madtpn5) <> "" Then w &= " AND s.Tk LIKE " & AccArg(a, AccValue(Cbo_Madtpn5) & "%")
        dt = AccBalances(New Date(y, 1, 1), New Date(y, 12, 31), "s.Ma_dtpn", "d.Ten_dtpn", " LEFT JOIN dmdtpn d ON d.Ma_dtpn = s.Ma_dtpn", w, a, False)
        Grid_ktdtpn.DataSource = dt
        AccGridColumns(Grid_ktdtpn_View, BalanceColumns)
        ' When no row matches, FirstOrDefault yields Nothing and Convert.ToString turns that into
        ' an empty label instead of throwing.
        _lbl_tendtpn4.Text = If(AccValue(Cbo_Madtpn4) = "", "", Convert.ToString(AccQuery("SELECT Ten_dtpn FROM dmdtpn WHERE Ma_dtpn = @p0", {AccValue(Cbo_Madtpn4)}).Rows.Cast(Of DataRow)().Select(Function(r) r(0)).FirstOrDefault()))
        _lbl_tendtpn5.Text = If(AccValue(Cbo_Madtpn5) = "", "", Convert.ToString(AccQuery("SELECT Ten_tk FROM dmtk WHERE Tk = @p0", {AccValue(Cbo_Madtpn5)}).Rows.Cast(Of DataRow)().Select(Function(r) r(0)).FirstOrDefault()))
    End Sub
End Class
