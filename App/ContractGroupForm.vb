' Maintains item prices per group in the Nhom_dg table: up to five prices for each group and item
' pair, plus a contract number and an account. Load fills the two lookups and the grid.
' frm_nhomdg, reloaded by ShowPrices, is both the grid's source and the table that the Enter
' handlers search. Save, copy and delete write straight to the database and then call ShowPrices,
' so the grid and those lookups only see a change after that reload. Load must run before any key
' handler, because the handlers read frm_nhomdg.
Imports System.Data.SqlClient
Public NotInheritable Class ContractGroupForm
    ''' <summary>
    ''' Cnn and Adp are handed to CatTable on every reload; nothing else in this form reads them.
    ''' </summary>
    Dim Cnn As SqlConnection
    Dim Adp As SqlDataAdapter
    ''' <summary>
    ''' Holds the rows as of the last ShowPrices call. Rows written since then are not in it until
    ''' the next reload.
    ''' </summary>
    Dim frm_nhomdg As DataTable
    ''' <summary>
    ''' Filled once at load from SqlGroups and not read again in this form.
    ''' </summary>
    Dim frm_manhom As DataTable
    ''' <summary>
    ''' The item lookup's own data table, taken at load; not read again in this form.
    ''' </summary>
    Dim frm_madm As DataTable

#Region " Cac su kien Form_Load, Form_Closing, Closed ..."

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler MyBase.KeyDown, AddressOf ph_CtrlKeydown
        AddHandler MyBase.Load, AddressOf ContractGroupForm_Load
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler AddButton.Click, AddressOf AddButton_Click
        AddHandler Price5Edit.KeyDown, AddressOf Price5Edit_KeyDown
        AddHandler Price5Edit.Enter, AddressOf Price5Edit_Enter
        AddHandler Price4Edit.Enter, AddressOf Price4Edit_Enter
        AddHandler Price4Edit.KeyDown, AddressOf Price4Edit_KeyDown
        AddHandler Price3Edit.KeyDown, AddressOf Price3Edit_KeyDown
        AddHandler Price3Edit.Enter, AddressOf Price3Edit_Enter
        AddHandler Price2Edit.Enter, AddressOf Price2Edit_Enter
        AddHandler Price2Edit.KeyDown, AddressOf Price2Edit_KeyDown
        AddHandler Price1Edit.Enter, AddressOf Price1Edit_Enter
        AddHandler Price1Edit.KeyDown, AddressOf Price1Edit_KeyDown
        AddHandler GroupCodeLookUp.KeyDown, AddressOf GroupCodeLookUp_KeyDown
        AddHandler ItemCodeLookUp.KeyDown, AddressOf ItemCodeLookUp_KeyDown
        AddHandler GroupGrid.KeyDown, AddressOf GroupGrid_KeyDown
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler AccountCodeEdit.KeyDown, AddressOf AccountCodeEdit_KeyDown
        AddHandler CopyGroupButton.Click, AddressOf CopyGroupButton_Click
    End Sub

#End Region

    ''' <summary>
    ''' DISTINCT is needed because Nhom_dg has one row per group and item, so a group with three
    ''' items would otherwise appear three times. Save and copy rerun this query so a newly created
    ''' group shows up in the lookup.
    ''' </summary>
    Private Const SqlGroups As String = "SELECT DISTINCT Ma_nhom FROM Nhom_dg ORDER BY Ma_nhom"

    ''' <summary>The groups and items to choose from, every group's prices in the grid.</summary>
    Private Sub ContractGroupForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        frm_manhom = AccQuery(SqlGroups, {})
        AccFill(GroupCodeLookUp, SqlGroups)
        AccFill(ItemCodeLookUp, SqlMaterials)
        ' CType throws InvalidCastException unless AccFill left a DataTable as the lookup's
        ' DataSource.
        frm_madm = CType(ItemCodeLookUp.Properties.DataSource, DataTable)
        ShowPrices()
    End Sub

    Private Sub ShowPrices()
        ' The LEFT JOIN keeps price rows whose item is missing from dmvt; their Ten_vt comes back
        ' null. Ordering by group then item decides which row the group lookup finds first.
        frm_nhomdg = CatTable(Cnn, Adp, "SELECT g.Ma_nhom, g.Ma_vt, v.Ten_vt, g.Gia1, g.Gia2, g.Gia3, g.Gia4, g.Gia5, g.So_hop_dong, g.Tk FROM Nhom_dg g LEFT JOIN dmvt v ON v.Ma_vt = g.Ma_vt ORDER BY g.Ma_nhom, g.Ma_vt")
        ' Each argument pairs a column name with its caption, split on "|".
        CatGrid(GroupGrid, frm_nhomdg, "Ma_nhom|Nhóm", "Ma_vt|Mặt hàng", "Ten_vt|Tên hàng", "Gia1|Giá 1", "Gia2|Giá 2", "Gia3|Giá 3", "Gia4|Giá 4", "Gia5|Giá 5", "So_hop_dong|Số hợp đồng", "Tk|Tài khoản")
    End Sub

    ''' <summary>Ctrl+S saves, Ctrl+N starts a new group, Escape closes.</summary>
    Private Sub ph_CtrlKeydown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' These are separate Ifs, so each key is tested on its own.
        If e.Control AndAlso e.KeyCode = Keys.S Then SaveButton.PerformClick()
        If e.Control AndAlso e.KeyCode = Keys.N Then AddButton.PerformClick()
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>A new group: every box emptied, the group code to be typed.</summary>
    Private Sub AddButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Clears the group-level fields; ClearItem below clears only the item-level ones.
        GroupCodeLookUp.EditValue = Nothing : ContractNumberEdit.Text = "" : AccountCodeEdit.Text = ""
        ClearItem()
        GroupCodeLookUp.Focus()
    End Sub

    Private Sub ClearItem()
        ItemCodeLookUp.EditValue = Nothing : UnitLabel.Text = ""
        For Each p In {Price1Edit, Price2Edit, Price3Edit, Price4Edit, Price5Edit}
            p.Text = ""
        Next
    End Sub

    ''' <summary>Writes the item's five prices in the group, with the group's contract and account (Nhom_dg); no group code, or an item not in the catalog, is refused.</summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim group = AccValue(GroupCodeLookUp), item = AccValue(ItemCodeLookUp)
        ' An empty item code fails the dmvt check just as an unknown code does. The statement
        ' returns right after the refusal, so nothing is written.
        If group = "" OrElse Not CatHas("dmvt", "Ma_vt = @p0", item) Then CatRefuse("Chưa nhập mã nhóm hoặc mặt hàng.") : GroupCodeLookUp.Focus() : Return
        ' Each price box is read through VcNum. The contract and account are trimmed before they
        ' are written.
        CatWrite("Nhom_dg", 2, {"Ma_nhom", "Ma_vt", "Gia1", "Gia2", "Gia3", "Gia4", "Gia5", "So_hop_dong", "Tk"},
                 {group, item, VcNum(Price1Edit), VcNum(Price2Edit), VcNum(Price3Edit), VcNum(Price4Edit), VcNum(Price5Edit), ContractNumberEdit.Text.Trim(), AccountCodeEdit.Text.Trim()})
        ' This reload is what puts the saved row into frm_nhomdg, where the Enter lookups can find
        ' it.
        ShowPrices()
        AccFill(GroupCodeLookUp, SqlGroups)
        ' The group is set again after the refill, so the next item goes into the same group.
        ' Because ClearItem leaves the contract and account untouched, they carry over to the next
        ' item as well.
        GroupCodeLookUp.EditValue = group
        ClearItem()
        ItemCodeLookUp.Focus()
    End Sub

    ''' <summary>Copies the prices of the group in focus in the grid to the group code typed; no code, the same group, or a group that has prices already is refused.</summary>
    Private Sub CopyGroupButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Convert.ToString turns a missing row or a null cell into "". That means having no
        ' focused row is refused below, the same as an empty code.
        Dim source = Convert.ToString(GroupGridView.GetFocusedRowCellValue("Ma_nhom")), target = AccValue(GroupCodeLookUp)
        ' The comparison ignores case: copying "A" into "a" is refused as the same group. The
        ' target must have no rows yet, so a copy never merges into an existing group.
        If source = "" OrElse target = "" OrElse String.Equals(source, target, StringComparison.OrdinalIgnoreCase) OrElse CatHas("Nhom_dg", "Ma_nhom = @p0", target) Then
            CatRefuse("Chọn nhóm cần chép trên lưới và nhập mã nhóm mới chưa có giá.") : GroupCodeLookUp.Focus() : Return
        End If
        ' A single INSERT…SELECT copies every item row of the source group under the target code,
        ' contract and account included. Note the parameter order: the target is @p0 and the
        ' source is @p1.
        AccExec("INSERT INTO Nhom_dg (Ma_nhom, Ma_vt, Gia1, Gia2, Gia3, Gia4, Gia5, So_hop_dong, Tk) SELECT @p0, Ma_vt, Gia1, Gia2, Gia3, Gia4, Gia5, So_hop_dong, Tk FROM Nhom_dg WHERE Ma_nhom = @p1", target, source)
        ShowPrices()
        AccFill(GroupCodeLookUp, SqlGroups)
    End Sub

    ''' <summary>Enter in the item shows its unit and the prices it has in the group.</summary>
    Private Sub ItemCodeLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' The unit is read from dmvt for whatever code the item lookup holds when Enter is
            ' pressed.
            UnitLabel.Text = VcText("SELECT Dvt FROM dmvt WHERE Ma_vt = @p0", AccValue(ItemCodeLookUp))
            ' This searches frm_nhomdg in memory, not the database. If no row matches, the price
            ' boxes keep whatever they already held.
            Dim r = frm_nhomdg.Rows.Cast(Of DataRow)().FirstOrDefault(Function(x) CStr(x("Ma_nhom")) = AccValue(GroupCodeLookUp) AndAlso CStr(x("Ma_vt")) = AccValue(ItemCodeLookUp))
            If r IsNot Nothing Then ShowRow(r)
        End If
        ' This runs for every key, after the lookup above.
        AccEnterTab(e)
    End Sub

    Private Sub ShowRow(ByVal r As DataRow)
        ' Sets the group and item lookups as well, so opening a grid row switches both of them.
        GroupCodeLookUp.EditValue = r("Ma_nhom") : ItemCodeLookUp.EditValue = r("Ma_vt")
        Price1Edit.EditValue = r("Gia1") : Price2Edit.EditValue = r("Gia2") : Price3Edit.EditValue = r("Gia3") : Price4Edit.EditValue = r("Gia4") : Price5Edit.EditValue = r("Gia5")
        ContractNumberEdit.Text = Convert.ToString(r("So_hop_dong")) : AccountCodeEdit.Text = Convert.ToString(r("Tk"))
    End Sub

    ''' <summary>Enter in the group shows its contract and account.</summary>
    Private Sub GroupCodeLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' Takes the group's first row, which is its lowest item code. Other rows of the same
            ' group may carry a different contract or account, because Save writes these per item.
            Dim r = frm_nhomdg.Rows.Cast(Of DataRow)().FirstOrDefault(Function(x) CStr(x("Ma_nhom")) = AccValue(GroupCodeLookUp))
            If r IsNot Nothing Then ContractNumberEdit.Text = Convert.ToString(r("So_hop_dong")) : AccountCodeEdit.Text = Convert.ToString(r("Tk"))
        End If
        AccEnterTab(e)
    End Sub

    ''' <summary>Enter brings a price row back into the boxes to be changed; Delete removes it.</summary>
    Private Sub GroupGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim r = GroupGridView.GetFocusedDataRow()
        ' With no focused row, no key is handled at all.
        If r Is Nothing Then Return
        If e.KeyCode = Keys.Enter Then
            ShowRow(r)
            Price1Edit.Focus()
        ElseIf e.KeyCode = Keys.Delete AndAlso MsgBox("Xóa giá " & r("Ma_nhom") & " - " & r("Ma_vt") & "?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Ok Then
            ' Deletes by both key columns, so only the focused group and item pair is removed.
            AccExec("DELETE FROM Nhom_dg WHERE Ma_nhom = @p0 AND Ma_vt = @p1", r("Ma_nhom"), r("Ma_vt"))
            ShowPrices()
        End If
    End Sub

    ''' <summary>
    ''' The account box and the price boxes all hand their keys to AccEnterTab.
    ''' </summary>
    Private Sub AccountCodeEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub Price1Edit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub Price2Edit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub Price3Edit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub Price4Edit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub Price5Edit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>A price box entered has its text selected, to be typed over.</summary>
    Private Sub Price1Edit_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Price1Edit.SelectAll()
    End Sub

    Private Sub Price2Edit_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Price2Edit.SelectAll()
    End Sub

    Private Sub Price3Edit_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Price3Edit.SelectAll()
    End Sub

    Private Sub Price4Edit_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Price4Edit.SelectAll()
    End Sub

    Private Sub Price5Edit_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Price5Edit.SelectAll()
    End Sub
End Class
