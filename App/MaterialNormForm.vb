' Edits the norms of products' materials for one month, one material at a time. Entering the month
' box loads its twelve items and both catalogs into paired code and name lookups. Each pair keeps
' itself in step through its TextChanged handlers, and the chosen codes, held in Ma_tp and Ma_nl,
' drive the unit labels and the grid query. Saving checks the month and codes, writes one
' ktmuahangck row and clears the material for the next entry. The grid reloads the product's rows
' for the month after each product, month, save or delete change, and Enter or Delete on a grid
' row edits or removes it.
Imports System.Data.SqlClient

Public NotInheritable Class MaterialNormForm
    Dim Cnnnh As SqlConnection
    Dim Adpnh As SqlDataAdapter
    Dim DTnh As DataTable
    Dim DTngl As DataTable
    Dim madh As Integer
    Dim thu_tu_dong_grid As Integer

    ''' <summary>
    ''' Ma_tp starts as Nothing, and ShowNorms turns that into an empty filter, so every product
    ''' shows until one is chosen.
    ''' </summary>
    Dim Ma_tp, Ten_tp, Ma_nl, Ten_nl As String
    Dim DM_1_sp As Double

    Public Sub New()
        InitializeComponent()
        AddHandler NormGrid.KeyDown, AddressOf NormGrid_KeyDown
        AddHandler NormPerUnitEdit.Enter, AddressOf NormPerUnitEdit_Enter
        AddHandler NormPerUnitEdit.KeyDown, AddressOf NormPerUnitEdit_KeyDown
        AddHandler NormPerUnitEdit.EditValueChanged, AddressOf NormPerUnitEdit_EditValueChanged
        AddHandler MaterialCodeLookup.Enter, AddressOf MaterialCodeLookup_Enter
        AddHandler MaterialCodeLookup.TextChanged, AddressOf MaterialCodeLookup_TextChanged
        AddHandler MaterialCodeLookup.KeyDown, AddressOf MaterialCodeLookup_KeyDown
        AddHandler ProductCodeLookup.TextChanged, AddressOf ProductCodeLookup_TextChanged
        AddHandler ProductCodeLookup.KeyDown, AddressOf ProductCodeLookup_KeyDown
        AddHandler ProductCodeLookup.Enter, AddressOf ProductCodeLookup_Enter
        AddHandler MonthCombo.TextChanged, AddressOf MonthCombo_TextChanged
        AddHandler MonthCombo.KeyDown, AddressOf MonthCombo_KeyDown
        AddHandler MonthCombo.Enter, AddressOf MonthCombo_Enter
        AddHandler MaterialNameLookup.TextChanged, AddressOf MaterialNameLookup_TextChanged
        AddHandler MaterialNameLookup.KeyDown, AddressOf MaterialNameLookup_KeyDown
        AddHandler MaterialNameLookup.Enter, AddressOf MaterialNameLookup_Enter
        AddHandler ProductNameLookup.KeyDown, AddressOf ProductNameLookup_KeyDown
        AddHandler ProductNameLookup.TextChanged, AddressOf ProductNameLookup_TextChanged
        AddHandler ProductNameLookup.Enter, AddressOf ProductNameLookup_Enter
        AddHandler NextMaterialButton.Click, AddressOf NextMaterialButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub

    ''' <summary>Entering the month (the form's first field) fills the months of the working year, the products (dmvt) and the materials (timnguyenlieu).</summary>
    Private Sub MonthCombo_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' The items are filled only once, so entering the month box again neither adds duplicates
        ' nor queries the catalogs again.
        If MonthCombo.Properties.Items.Count > 0 Then Return
        For m = 1 To 12
            ' Each item is the four-digit N() value followed by the two-digit month, so m = 3
            ' gives an item ending in 03. That is six characters in all, which SaveButton_Click
            ' checks.
            MonthCombo.Properties.Items.Add(Format(N(), "0000") & Format(m, "00"))
        Next
        DTnh = AccQuery("SELECT Ma_vt, Ten_vt, Dvt FROM dmvt ORDER BY Ma_vt", {})
        DTngl = AccQuery("SELECT Ma_vt, ten_nguyenlieu, dvt FROM timnguyenlieu ORDER BY Ma_vt", {})
        ' The code and name lookups share one table and the value column Ma_vt, so either box can
        ' set the other's EditValue to the same code.
        Bind(ProductCodeLookup, DTnh, "Ma_vt") : Bind(ProductNameLookup, DTnh, "Ten_vt")
        Bind(MaterialCodeLookup, DTngl, "Ma_vt") : Bind(MaterialNameLookup, DTngl, "ten_nguyenlieu")
        ' Month 1 picks index 0, the first item. Setting the index changes the text, so
        ' MonthCombo_TextChanged loads the grid.
        MonthCombo.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    Private Sub Bind(ByVal lookup As DevExpress.XtraEditors.LookUpEdit, ByVal t As DataTable, ByVal shown As String)
        lookup.Properties.ValueMember = "Ma_vt" : lookup.Properties.DisplayMember = shown : lookup.Properties.DataSource = t
    End Sub

    Private Sub MonthCombo_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ShowNorms()
    End Sub

    ''' <summary>The month's norms, of the product chosen (all products when none).</summary>
    Private Sub ShowNorms()
        ' The LEFT JOINs keep a norm even when its product or material is gone from the catalogs,
        ' and its names are then empty. An empty @p1 turns off the product filter, so If(Ma_tp,
        ' "") shows all products while none is chosen.
        Dim t = AccQuery("SELECT k.ma_tp, p.Ten_vt AS ten_tp, k.ma_nl, n.ten_nguyenlieu, n.dvt, k.dinhmuc_1_sp FROM ktmuahangck k LEFT JOIN dmvt p ON p.Ma_vt = k.ma_tp " &
            "LEFT JOIN timnguyenlieu n ON n.Ma_vt = k.ma_nl WHERE k.giaidoan = @p0 AND (@p1 = '' OR k.ma_tp = @p1) ORDER BY k.ma_tp, k.ma_nl", {MonthCombo.Text.Trim(), If(Ma_tp, "")})
        ' Each column argument is a field name and a grid header joined by "|".
        CatGrid(NormGrid, t, "ma_tp|Thành phẩm", "ten_tp|Tên thành phẩm", "ma_nl|Nguyên liệu", "ten_nguyenlieu|Tên nguyên liệu", "dvt|ĐVT", "dinhmuc_1_sp|Định mức / 1 SP")
    End Sub

    Private Sub MonthCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>The product chosen by code or by name: both boxes show it, its unit beside them, its norms in the grid.</summary>
    Private Sub ProductCodeLookup_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The code box drives everything, and the name box only pushes its value here, so the
        ' units and the grid are worked out in one place.
        Ma_tp = AccValue(ProductCodeLookup)
        ' The inequality check stops the two TextChanged handlers from setting each other back and
        ' forth: on the second pass the values are equal and nothing is set.
        If AccValue(ProductNameLookup) <> Ma_tp Then ProductNameLookup.EditValue = Ma_tp
        ' The name is read after syncing, so it matches the new code.
        Ten_tp = ProductNameLookup.Text
        ProductUnitLabel.Text = VcText("SELECT Dvt FROM dmvt WHERE Ma_vt = @p0", Ma_tp)
        ' The norm unit is the material unit over the product unit, so "kg" and "cái" give "kg /
        ' cái". With no product unit, only the material's unit shows.
        NormUnitLabel.Text = MaterialUnitLabel.Text & If(ProductUnitLabel.Text = "", "", " / " & ProductUnitLabel.Text)
        ShowNorms()
    End Sub

    Private Sub ProductNameLookup_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' SelectedIndex >= 0 stops typed text that matches no row from clearing the code box.
        If ProductNameLookup.SelectedIndex >= 0 AndAlso AccValue(ProductCodeLookup) <> AccValue(ProductNameLookup) Then ProductCodeLookup.EditValue = ProductNameLookup.EditValue
    End Sub

    Private Sub MaterialCodeLookup_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Unlike a product change, a material change does not reload the grid, because the grid
        ' filters only on product.
        Ma_nl = AccValue(MaterialCodeLookup)
        If AccValue(MaterialNameLookup) <> Ma_nl Then MaterialNameLookup.EditValue = Ma_nl
        Ten_nl = MaterialNameLookup.Text
        MaterialUnitLabel.Text = VcText("SELECT dvt FROM timnguyenlieu WHERE Ma_vt = @p0", Ma_nl)
        ' This uses the same formula as the product handler, so the label is right whichever of
        ' the two is picked last.
        NormUnitLabel.Text = MaterialUnitLabel.Text & If(ProductUnitLabel.Text = "", "", " / " & ProductUnitLabel.Text)
    End Sub

    Private Sub MaterialNameLookup_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        If MaterialNameLookup.SelectedIndex >= 0 AndAlso AccValue(MaterialCodeLookup) <> AccValue(MaterialNameLookup) Then MaterialCodeLookup.EditValue = MaterialNameLookup.EditValue
    End Sub

    ''' <summary>The input mode chosen (by code or by name) sends the focus to the box it uses.</summary>
    Private Sub ProductCodeLookup_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Mode 1 works by names: entering a code box moves on to its name box. Mode 0 works by
        ' codes: entering a name box moves past it. Any other index redirects nothing.
        If InputModeGroup.SelectedIndex = 1 Then ProductNameLookup.Focus()
    End Sub

    Private Sub ProductNameLookup_Enter(ByVal sender As Object, ByVal e As EventArgs)
        If InputModeGroup.SelectedIndex = 0 Then MaterialCodeLookup.Focus()
    End Sub

    Private Sub MaterialCodeLookup_Enter(ByVal sender As Object, ByVal e As EventArgs)
        If InputModeGroup.SelectedIndex = 1 Then MaterialNameLookup.Focus()
    End Sub

    Private Sub MaterialNameLookup_Enter(ByVal sender As Object, ByVal e As EventArgs)
        If InputModeGroup.SelectedIndex = 0 Then NormPerUnitEdit.Focus()
    End Sub

    Private Sub ProductCodeLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ProductNameLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub MaterialCodeLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub MaterialNameLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub NormPerUnitEdit_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Selecting all lets a typed value replace the old norm instead of adding to it.
        NormPerUnitEdit.SelectAll()
    End Sub

    Private Sub NormPerUnitEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub NormPerUnitEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        DM_1_sp = VcNum(NormPerUnitEdit)
    End Sub

    ''' <summary>The product's next material: the material and norm emptied.</summary>
    Private Sub NextMaterialButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The product and month stay, so several materials of one product can be entered one after
        ' another.
        MaterialCodeLookup.EditValue = Nothing : MaterialNameLookup.EditValue = Nothing : NormPerUnitEdit.EditValue = Nothing
        MaterialCodeLookup.Focus()
    End Sub

    ''' <summary>Writes the material's norm per unit of the product in the month (ktmuahangck); no month, a product or material not in the catalogs, or no norm is refused.</summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The values are read from the boxes again rather than taken from the fields set by the
        ' change handlers.
        Ma_tp = AccValue(ProductCodeLookup) : Ma_nl = AccValue(MaterialCodeLookup) : DM_1_sp = VcNum(NormPerUnitEdit)
        Dim month = MonthCombo.Text.Trim()
        ' An empty or unmatched code fails CatHas. A month that is not six characters, such as an
        ' empty box, fails the length test.
        If month.Length <> 6 OrElse Not CatHas("dmvt", "Ma_vt = @p0", Ma_tp) OrElse Not CatHas("timnguyenlieu", "Ma_vt = @p0", Ma_nl) Then
            CatRefuse("Chưa chọn tháng, thành phẩm hoặc nguyên liệu.") : ProductCodeLookup.Focus() : Return
        End If
        ' Zero or negative norms are refused, so a norm can be removed only through Delete in the
        ' grid.
        If DM_1_sp <= 0 Then CatRefuse("Chưa nhập định mức.") : NormPerUnitEdit.Focus() : Return
        ' ngay is the month text with "01" appended, eight characters. The values follow the order
        ' of the column list.
        CatWrite("ktmuahangck", 3, {"giaidoan", "ma_tp", "ma_nl", "ngay", "dinhmuc_1_sp"}, {month, Ma_tp, Ma_nl, month & "01", DM_1_sp})
        ShowNorms()
        ' This clears the material and norm and puts the focus back on the material code box for
        ' the next entry.
        NextMaterialButton_Click(sender, e)
    End Sub

    ''' <summary>Enter brings a norm back into the boxes to be changed; Delete removes it.</summary>
    Private Sub NormGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' The row is taken once, so the grid reload caused by setting the product below does not
        ' change where the material and norm come from.
        Dim r = NormGridView.GetFocusedDataRow()
        If r Is Nothing Then Return
        If e.KeyCode = Keys.Enter Then
            ' Setting the product code goes through ProductCodeLookup_TextChanged, which syncs the
            ' name, unit labels and grid. The material code does the same through its own handler.
            ProductCodeLookup.EditValue = r("ma_tp") : MaterialCodeLookup.EditValue = r("ma_nl") : NormPerUnitEdit.EditValue = r("dinhmuc_1_sp")
            NormPerUnitEdit.Focus()
        ElseIf e.KeyCode = Keys.Delete AndAlso MsgBox("Xóa định mức " & r("ma_tp") & " - " & r("ma_nl") & "?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Ok Then
            ' The month comes from the combo, which is the month the grid was loaded for.
            AccExec("DELETE FROM ktmuahangck WHERE giaidoan = @p0 AND ma_tp = @p1 AND ma_nl = @p2", MonthCombo.Text.Trim(), r("ma_tp"), r("ma_nl"))
            ShowNorms()
        End If
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
