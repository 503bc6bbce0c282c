Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid, System.Xml, Infragistics.Win, Infragistics.Win.UltraWinEditors
''' <summary>
''' Merges several material codes into one. Load fills the four source account and item combos, plus
''' the merged ones, from the account chart and the dmvt catalog. Leaving an item combo shows that
''' code's name from the same loaded table. OK rewrites Ct voucher lines to the merged code and
''' deletes each source code from dmvt once no Ct line uses it. tbl_Madm_Data is set in Load and
''' read by ShowName and CmdOK_Click, so Load must run before either.
''' </summary>
Public NotInheritable Class MaterialMatchForm
    Dim gl_Connect As SqlConnection
    Dim gl_Command As SqlCommand
    Dim gl_Adapter As SqlDataAdapter
    Dim tbl_Matk_Data As DataTable
    Dim tbl_Madm1_Data As DataTable
    Dim tbl_Madm2_Data As DataTable
    Dim tbl_Madm_Data As DataTable
    Dim tbl_Matk_Gom_Data As DataTable
    Dim tbl_Madm_Gom_Data As DataTable
    Dim tbl_Data As DataTable
    Dim v_Mark As String
    Dim v_Locale As String
    ''' <summary>
    ''' Suffix n matches the CboMatkn, CboMadmn and TxtTendmn controls, and Gom matches the Gom
    ''' controls.
    ''' </summary>
    Dim v_Matk1 As String
    Dim v_Matk2 As String
    Dim v_Matk3 As String
    Dim v_Matk4 As String
    Dim v_Matk_Gom As String
    Dim v_Madm1 As String
    Dim v_Madm2 As String
    Dim v_Madm3 As String
    Dim v_Madm4 As String
    Dim v_Madm_Gom As String
    Dim v_Tendm1 As String
    Dim v_Tendm2 As String
    Dim v_Tendm3 As String
    Dim v_Tendm4 As String
    Dim v_Tendm_Gom As String
    Dim v_Mau_Tin_Chon As String

    ''' <summary>
    ''' Events are wired here instead of with Handles clauses, so adding a Handles clause to any of
    ''' these handlers would make it run twice.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' InitializeComponent must run first because it creates the controls, and AddHandler on a
        ' control that is still Nothing throws a NullReferenceException.
        AddHandler Me.FormClosing, AddressOf MaterialMatchForm_FormClosing
        AddHandler Me.KeyDown, AddressOf MaterialMatchForm_KeyDown
        AddHandler Me.Load, AddressOf MaterialMatchForm_Load
        AddHandler CboMatk1.ValueChanged, AddressOf CboMatk1_ValueChanged
        AddHandler CboMadm1.Leave, AddressOf CboMadm1_Leave
        AddHandler CboMadm1.KeyDown, AddressOf CboMadm1_KeyDown
        AddHandler CboMadm3.Leave, AddressOf CboMadm3_Leave
        AddHandler CboMadm3.KeyDown, AddressOf CboMadm3_KeyDown
        AddHandler CboMadm2.Leave, AddressOf CboMadm2_Leave
        AddHandler CboMadm2.KeyDown, AddressOf CboMadm2_KeyDown
        AddHandler CboMadmGom.Leave, AddressOf CboMadmGom_Leave
        AddHandler CboMadmGom.KeyDown, AddressOf CboMadmGom_KeyDown
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler CmdOK.Click, AddressOf CmdOK_Click
        AddHandler CmdOK.Enter, AddressOf CmdOK_Enter
        AddHandler CmdOK.Leave, AddressOf CmdOK_Leave
        AddHandler CboMadm4.Leave, AddressOf CboMadm4_Leave
        AddHandler CboMadm4.KeyDown, AddressOf CboMadm4_KeyDown
    End Sub

    ''' <summary>
    ''' Items and Accounts list their combos in the same slot order, because CmdOK_Click zips them
    ''' by position: item slot 2 pairs with account slot 2.
    ''' </summary>
    Private Function Items() As UltraCombo()
        Return {CboMadm1, CboMadm2, CboMadm3, CboMadm4}
    End Function

    Private Function Accounts() As UltraCombo()
        Return {CboMatk1, CboMatk2, CboMatk3, CboMatk4}
    End Function

    ''' <summary>The chart and the items to choose from.</summary>
    Private Sub MaterialMatchForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        tbl_Matk_Data = AccQuery(SqlAccounts, {})
        tbl_Madm_Data = AccQuery("SELECT Ma_vt, Ten_vt, Dvt FROM dmvt ORDER BY Ma_vt", {})
        ' Each combo is bound to its own Copy so no two combos share one table. SelectedIndex -1
        ' starts them blank, which CboMatk1_ValueChanged relies on when it looks for empty combos.
        For Each c In Accounts().Concat({CboMatkGom})
            c.ValueMember = "Tk" : c.DisplayMember = "Tk" : c.DataSource = tbl_Matk_Data.Copy() : c.SelectedIndex = -1
        Next
        For Each c In Items().Concat({CboMadmGom})
            c.ValueMember = "Ma_vt" : c.DisplayMember = "Ma_vt" : c.DataSource = tbl_Madm_Data.Copy() : c.SelectedIndex = -1
        Next
    End Sub

    Private Sub MaterialMatchForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    Private Sub MaterialMatchForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        ' The Nothing check lets the form close when no connection was ever assigned.
        If gl_Connect IsNot Nothing Then gl_Connect.Dispose()
    End Sub

    ''' <summary>The first account is the others' too while they are empty.</summary>
    Private Sub CboMatk1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        v_Matk1 = CStr(CboMatk1.Value)
        ' Only blank combos are filled, so an account already entered is kept. If CboMatk3 holds
        ' 331, choosing 152 in CboMatk1 fills slots 2, 4 and Gom only. Setting their Value cannot
        ' re-enter this handler, because only CboMatk1 is wired to it.
        For Each c In Accounts().Skip(1).Concat({CboMatkGom}).Where(Function(x) x.Text = "")
            c.Value = v_Matk1
        Next
    End Sub

    ''' <summary>The item typed or chosen shows its name (and, for the merged code, its unit).</summary>
    Private Sub ShowName(ByVal item As UltraCombo, ByVal name As UltraTextEditor, Optional ByVal unit As UltraTextEditor = Nothing)
        ' Doubling quotes keeps the Select filter valid: code A'B becomes 'A''B'.
        Dim r = tbl_Madm_Data.Select("Ma_vt = '" & item.Text.Replace("'", "''") & "'")
        ' An unknown code leaves the name and unit boxes unchanged, so a previous name can stay
        ' shown.
        If r.Length = 0 Then Return
        name.Text = r(0)("Ten_vt").ToString()
        If unit IsNot Nothing Then unit.Text = r(0)("Dvt").ToString()
    End Sub

    Private Sub CboMadm1_Leave(ByVal sender As Object, ByVal e As EventArgs)
        ShowName(CboMadm1, TxtTendm1)
    End Sub

    Private Sub CboMadm2_Leave(ByVal sender As Object, ByVal e As EventArgs)
        ShowName(CboMadm2, TxtTendm2)
    End Sub

    Private Sub CboMadm3_Leave(ByVal sender As Object, ByVal e As EventArgs)
        ShowName(CboMadm3, TxtTendm3)
    End Sub

    Private Sub CboMadm4_Leave(ByVal sender As Object, ByVal e As EventArgs)
        ShowName(CboMadm4, TxtTendm4)
    End Sub

    Private Sub CboMadmGom_Leave(ByVal sender As Object, ByVal e As EventArgs)
        ShowName(CboMadmGom, TxtTendm_Gom, txtDvt_Gom)
    End Sub

    Private Sub CboMadm1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CboMadm2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CboMadm3_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CboMadm4_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CboMadmGom_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CmdOK_Enter(ByVal sender As Object, ByVal e As EventArgs)
        CmdOK.Font = New Font(CmdOK.Font, FontStyle.Bold)
    End Sub

    Private Sub CmdOK_Leave(ByVal sender As Object, ByVal e As EventArgs)
        CmdOK.Font = New Font(CmdOK.Font, FontStyle.Regular)
    End Sub

    ''' <summary>
    ''' The voucher lines of each source item (on its account, when one is chosen) take the merged code (and
    ''' account); the merged item is added to the catalog if new, the sources taken off it. No source or no
    ''' merged code is refused.
    ''' </summary>
    Private Sub CmdOK_Click(ByVal sender As Object, ByVal e As EventArgs)
        v_Madm_Gom = CboMadmGom.Text.Trim() : v_Matk_Gom = CboMatkGom.Text.Trim() : v_Tendm_Gom = TxtTendm_Gom.Text.Trim()
        ' Blank slots are dropped, and so is a slot holding the merged code itself. With slot 1
        ' A/152, slot 2 blank and slot 3 G, merging into G leaves only (A, 152).
        Dim pairs = Items().Zip(Accounts(), Function(i, a) New With {.Item = i.Text.Trim(), .Account = a.Text.Trim()}).Where(Function(p) p.Item <> "" AndAlso p.Item <> v_Madm_Gom).ToList()
        ' Nothing is written when this check fails.
        If pairs.Count = 0 OrElse v_Madm_Gom = "" Then MsgBox("Chọn mã nguồn và mã gộp.", MsgBoxStyle.Exclamation) : Return
        ' The existence check uses the catalog table loaded at Load, not a fresh query.
        If tbl_Madm_Data.Select("Ma_vt = '" & v_Madm_Gom.Replace("'", "''") & "'").Length = 0 Then AccExec("INSERT INTO dmvt (Ma_vt, Ten_vt, Dvt) VALUES (@p0, @p1, @p2)", v_Madm_Gom, v_Tendm_Gom, txtDvt_Gom.Text.Trim())
        For Each p In pairs
            For Each side In {"tk_no", "tk_co"}
                ' For account 152 merged into 153 on the tk_no pass, the statement is UPDATE Ct
                ' SET ma_vt = @p0, tk_no = @p2 WHERE ma_vt = @p1 AND tk_no = @p3. With no source
                ' account, every line of the item moves on the first pass and account columns are
                ' untouched. The tk_co pass then finds nothing left.
                AccExec("UPDATE Ct SET ma_vt = @p0" & If(v_Matk_Gom = "" OrElse p.Account = "", "", ", " & side & " = @p2") & " WHERE ma_vt = @p1" & If(p.Account = "", "", " AND " & side & " = @p3"), v_Madm_Gom, p.Item, v_Matk_Gom, p.Account)
            Next
            ' A source item still used by Ct lines, for example on an account other than the
            ' chosen one, stays in the catalog.
            AccExec("DELETE FROM dmvt WHERE Ma_vt = @p0 AND NOT EXISTS (SELECT * FROM Ct WHERE ma_vt = @p0)", p.Item)
        Next
        Prg.Value = Prg.Maximum
        ' The count is the number of source slots processed, not the number of Ct rows changed.
        MsgBox("Đã ghép " & pairs.Count & " mã vào " & v_Madm_Gom & ".", MsgBoxStyle.Information)
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Close raises FormClosing, which disposes the connection.
        Close()
    End Sub
End Class
