Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinExplorerBar

''' <summary>
''' Entry form for one fixed asset. Its controls are declared in the designer part, and their events
''' are wired by AddHandler in the constructor rather than by Handles clauses.
''' </summary>
Public NotInheritable Class FixedAssetEditForm

#Region "Declare"
    Dim cnMain As SqlConnection
    ''' <summary>
    ''' The caller sets this before the form loads. Load shows the asset with this code when it is
    ''' non-empty. In Visual Basic, Nothing compares equal to "", so an unset field also skips the
    ''' lookup.
    ''' </summary>
    Public _editCode As String
    Public _editName As String
    Public _editValue As String
    ''' <summary>
    ''' Holds 0 when the code on screen is not yet in the catalog and 1 when it is. ShowAsset sets
    ''' it, and UpdateButton_Click passes m_htd = 0 to TsWrite to choose between adding and saving.
    ''' Before any ShowAsset it is still the Integer default 0, so an Update then is treated as
    ''' adding.
    ''' </summary>
    Private m_htd As Integer
    Private daTaIns As SqlDataAdapter
    Private dmTaiSan_nhom As DataTable
#End Region

    ''' <summary>
    ''' InitializeComponent has to run before the AddHandler lines. Until it runs, the control
    ''' fields are Nothing, and attaching an event through a Nothing field throws.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Each handler is attached exactly once, here. Adding a Handles clause for the same event
        ' on one of these methods would make it run twice per event.
        AddHandler Me.Load, AddressOf FixedAssetEditForm_Load
        AddHandler Me.FormClosing, AddressOf FixedAssetEditForm_FormClosing
        AddHandler TentsTextBox.KeyDown, AddressOf TentsTextBox_KeyDown
        AddHandler UpdateButton.Enter, AddressOf UpdateButton_Enter
        AddHandler UpdateButton.Leave, AddressOf UpdateButton_Leave
        AddHandler UpdateButton.Click, AddressOf UpdateButton_Click
        AddHandler TxtDVT.KeyDown, AddressOf TxtDVT_KeyDown
        AddHandler TotalVndEditor.KeyDown, AddressOf TotalVndEditor_KeyDown
        ' The ValueChanged handlers are attached only after InitializeComponent, so values the
        ' designer assigns to these editors do not raise them. Only later changes, by the user or
        ' by code, reach these handlers.
        AddHandler UnitPriceVndEditor.ValueChanged, AddressOf UnitPriceVndEditor_ValueChanged
        AddHandler UnitPriceVndEditor.KeyDown, AddressOf UnitPriceVndEditor_KeyDown
        AddHandler QuantityEditor.KeyDown, AddressOf QuantityEditor_KeyDown
        ' Quantity is wired as well as price, so editing either one recomputes the VND amount and
        ' cost.
        AddHandler QuantityEditor.ValueChanged, AddressOf QuantityEditor_ValueChanged
        AddHandler ExchangeRateEditor.KeyDown, AddressOf ExchangeRateEditor_KeyDown
        AddHandler txtTTUSD.KeyDown, AddressOf txtTTUSD_KeyDown
        AddHandler UnitPriceUsdEditor.KeyDown, AddressOf UnitPriceUsdEditor_KeyDown
        ' A USD price change flows on into VND. It sets UnitPriceVndEditor.Value, which raises
        ' that editor's ValueChanged, which in turn fills the VND total and cost.
        AddHandler UnitPriceUsdEditor.ValueChanged, AddressOf UnitPriceUsdEditor_ValueChanged
        AddHandler EndAssetCodeTextBox.KeyDown, AddressOf EndAssetCodeTextBox_KeyDown
        AddHandler AssetCodeCombo.KeyDown, AddressOf AssetCodeCombo_KeyDown
        AddHandler ParentAssetCodeCombo.KeyDown, AddressOf ParentAssetCodeCombo_KeyDown
        AddHandler ParentTentsTextBox.KeyDown, AddressOf ParentTentsTextBox_KeyDown
        AddHandler AssetGrid.KeyDown, AddressOf AssetGrid_KeyDown
        AddHandler CurrencyCombo.KeyDown, AddressOf CurrencyCombo_KeyDown
        AddHandler UltraTabControl1.KeyDown, AddressOf UltraTabControl1_KeyDown
        AddHandler VoucherCodeCombo.KeyDown, AddressOf VoucherCodeCombo_KeyDown
        AddHandler DebitCompanyCodeCombo.KeyDown, AddressOf DebitCompanyCodeCombo_KeyDown
        AddHandler CreditAccountCodeCombo.KeyDown, AddressOf CreditAccountCodeCombo_KeyDown
        AddHandler DebitAccountCodeCombo.KeyDown, AddressOf DebitAccountCodeCombo_KeyDown
        AddHandler UsefulLifeTextBox.KeyDown, AddressOf UsefulLifeTextBox_KeyDown
        AddHandler DepreciationAccountCombo.KeyDown, AddressOf DepreciationAccountCombo_KeyDown
        AddHandler ExpenseAccountCombo.KeyDown, AddressOf ExpenseAccountCombo_KeyDown
        AddHandler AssetAccountCombo.KeyDown, AddressOf AssetAccountCombo_KeyDown
        AddHandler UsdMonthlyDepreciationEditor.KeyDown, AddressOf UsdMonthlyDepreciationEditor_KeyDown
        ' The USD monthly depreciation feeds the VND monthly depreciation through the exchange
        ' rate. Changing the rate alone recalculates nothing, because ExchangeRateEditor has only
        ' a KeyDown handler.
        AddHandler UsdMonthlyDepreciationEditor.ValueChanged, AddressOf UsdMonthlyDepreciationEditor_ValueChanged
        AddHandler UsdOriginalCostEditor.KeyDown, AddressOf UsdOriginalCostEditor_KeyDown
        AddHandler TxtCo_Kh.KeyDown, AddressOf TxtCo_Kh_KeyDown
        AddHandler DepreciationDateEditor.KeyDown, AddressOf DepreciationDateEditor_KeyDown
        AddHandler PurchaseDateEditor.KeyDown, AddressOf PurchaseDateEditor_KeyDown
        AddHandler VndResidualStartEditor.KeyDown, AddressOf VndResidualStartEditor_KeyDown
        AddHandler VndAccumulatedStartEditor.KeyDown, AddressOf VndAccumulatedStartEditor_KeyDown
        AddHandler TxtVndKH1Thang.KeyDown, AddressOf TxtVndKH1Thang_KeyDown
        AddHandler DepreciationPeriodEditor.KeyDown, AddressOf DepreciationPeriodEditor_KeyDown
        AddHandler VndOriginalCostEditor.KeyDown, AddressOf VndOriginalCostEditor_KeyDown
        AddHandler GroupNameTextBox.KeyDown, AddressOf GroupNameTextBox_KeyDown
        AddHandler SpecificationTextBox.KeyDown, AddressOf SpecificationTextBox_KeyDown
        AddHandler ModelTextBox.KeyDown, AddressOf ModelTextBox_KeyDown
        AddHandler txtNamSanXuat.KeyDown, AddressOf txtNamSanXuat_KeyDown
        AddHandler CountryOfOriginTextBox.KeyDown, AddressOf CountryOfOriginTextBox_KeyDown
        AddHandler SymbolTextBox.KeyDown, AddressOf SymbolTextBox_KeyDown
        AddHandler GroupCodeCombo.KeyDown, AddressOf GroupCodeCombo_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler CmdAuto.Click, AddressOf CmdAuto_Click
        ' The twelve monthly depreciation editors are wired one by one, December down to January.
        ' An editor added to the designer gets no KeyDown handling until a line is added here.
        AddHandler VndDepreciationMonth12Editor.KeyDown, AddressOf VndDepreciationMonth12Editor_KeyDown
        AddHandler VndDepreciationMonth11Editor.KeyDown, AddressOf VndDepreciationMonth11Editor_KeyDown
        AddHandler VndDepreciationMonth10Editor.KeyDown, AddressOf VndDepreciationMonth10Editor_KeyDown
        AddHandler VndDepreciationMonth09Editor.KeyDown, AddressOf VndDepreciationMonth09Editor_KeyDown
        AddHandler TxtVndKh_T08.KeyDown, AddressOf TxtVndKh_T08_KeyDown
        AddHandler VndDepreciationMonth07Editor.KeyDown, AddressOf VndDepreciationMonth07Editor_KeyDown
        AddHandler TxtVndKh_T06.KeyDown, AddressOf TxtVndKh_T06_KeyDown
        AddHandler TxtVndKh_T05.KeyDown, AddressOf TxtVndKh_T05_KeyDown
        AddHandler VndDepreciationMonth04Editor.KeyDown, AddressOf VndDepreciationMonth04Editor_KeyDown
        AddHandler VndDepreciationMonth03Editor.KeyDown, AddressOf VndDepreciationMonth03Editor_KeyDown
        AddHandler VndDepreciationMonth02Editor.KeyDown, AddressOf VndDepreciationMonth02Editor_KeyDown
        AddHandler VndDepreciationMonth01Editor.KeyDown, AddressOf VndDepreciationMonth01Editor_KeyDown
    End Sub


    ''' <summary>Each box and the asset's column (dmtaisan) it holds.</summary>
    Private Function Boxes() As Object()
        ' The array alternates a control and its column name, so even indexes hold controls and
        ' odd indexes hold column names: 25 pairs, 50 elements. Adding a box means adding both
        ' halves together, or every later pair shifts by one. AssetCodeCombo is not in the list,
        ' because the code travels separately to TsShow and TsWrite. The VND total, the USD
        ' editors and the residual are not handed to TsShow or TsWrite through this list either.
        Return {TentsTextBox, "Ten_ts", ParentAssetCodeCombo, "Ma_ts_me", GroupCodeCombo, "Ma_nhom", GroupNameTextBox, "Ten_nhom", TxtDVT, "Dvt", QuantityEditor, "So_luong",
            UnitPriceVndEditor, "Don_gia", CurrencyCombo, "Ma_nt", ExchangeRateEditor, "Ty_gia", VndOriginalCostEditor, "Nguyen_gia", VndAccumulatedStartEditor, "Lkkh_dau",
            TxtVndKH1Thang, "Kh_thang", DepreciationPeriodEditor, "Thoi_gian_kh", TxtCo_Kh, "Co_kh", PurchaseDateEditor, "Ngay_mua", DepreciationDateEditor, "Ngay_trich",
            UsefulLifeTextBox, "Doi_tuong_sd", AssetAccountCombo, "Tk_ts", DepreciationAccountCombo, "Tk_kh", ExpenseAccountCombo, "Tk_cp", SpecificationTextBox, "Quy_cach",
            ModelTextBox, "Model", txtNamSanXuat, "Nam_sx", CountryOfOriginTextBox, "Nuoc_sx", SymbolTextBox, "Ky_hieu"}
    End Function

    ''' <summary>
    ''' The editors are listed in calendar order, with index 0 for January and index 11 for
    ''' December, even though the constructor wires them from December down. This order is what
    ''' TsShowMonths receives.
    ''' </summary>
    Private Function Months() As Control()
        Return {VndDepreciationMonth01Editor, VndDepreciationMonth02Editor, VndDepreciationMonth03Editor, VndDepreciationMonth04Editor, TxtVndKh_T05, TxtVndKh_T06,
            VndDepreciationMonth07Editor, TxtVndKh_T08, VndDepreciationMonth09Editor, VndDepreciationMonth10Editor, VndDepreciationMonth11Editor, VndDepreciationMonth12Editor}
    End Function

    ''' <summary>
    ''' Refills the grid, the code combos, the account combos, the group and currency combos and
    ''' TxtCo_Kh through TsLists. It runs on Load, after a successful Update and after a Delete, so
    ''' the lists follow the catalog's current rows.
    ''' </summary>
    Private Sub Lists()
        TsLists(AssetGrid, MaxAssetCodeLabel, {AssetCodeCombo, ParentAssetCodeCombo}, {AssetAccountCombo, DepreciationAccountCombo, ExpenseAccountCombo, DebitAccountCodeCombo, CreditAccountCodeCombo},
                GroupCodeCombo, CurrencyCombo, TxtCo_Kh)
    End Sub

    Private Sub FixedAssetEditForm_Load(sender As Object, e As EventArgs)
        ' Lists runs before ShowAsset, so the combos already hold their items when ShowAsset puts
        ' the code text into them.
        Lists()
        ' These defaults are set before ShowAsset, so ShowAsset, which runs afterwards, can
        ' replace them with the values TsShow fills into the boxes.
        CurrencyCombo.Text = "VND" : TxtCo_Kh.Text = "Có" : DepreciationDateEditor.Value = G.Von_bang_ngay
        If _editCode <> "" Then ShowAsset(_editCode)
    End Sub

    Private Sub FixedAssetEditForm_FormClosing(sender As Object, e As FormClosingEventArgs)
        ' The connection is closed only if one was set. A Nothing field is skipped.
        If cnMain IsNot Nothing Then cnMain.Close()
    End Sub

    ''' <summary>An asset of the catalog into the boxes, to be changed (m_htd 1); a code the catalog lacks is a new asset (m_htd 0).</summary>
    Private Sub ShowAsset(code As String)
        ' The code goes into the combo first, so it stays on screen even when TsShow finds no such
        ' asset and m_htd becomes 0.
        AssetCodeCombo.Text = code
        m_htd = If(TsShow(code, Boxes()) Is Nothing, 0, 1)
        ' The parent's name is looked up after TsShow has filled ParentAssetCodeCombo, which is
        ' one of the Boxes pairs. The lookup therefore uses the parent code of the asset just
        ' shown.
        ParentTentsTextBox.Text = VcText("SELECT Ten_ts FROM dmtaisan WHERE Ma_ts = @p0", ParentAssetCodeCombo.Text.Trim())
        ' The residual is the cost minus the opening accumulated depreciation. For example,
        ' 120,000,000 − 30,000,000 = 90,000,000. CmdAuto_Click repeats the same calculation.
        VndResidualStartEditor.Value = CDec(VndOriginalCostEditor.Value) - CDec(VndAccumulatedStartEditor.Value)
        ' The months come last, once the boxes hold the asset's values.
        TsShowMonths(code, Boxes(), Months())
    End Sub

    ''' <summary>Adds the asset (refused when its code is empty or taken, or its name empty) or saves the one shown.</summary>
    Private Sub UpdateButton_Click(sender As Object, e As EventArgs)
        Dim code = AssetCodeCombo.Text.Trim()
        ' When TsWrite fails, focus returns to the code and the lists are not refreshed. When it
        ' succeeds, ShowAsset runs on the same code, which sets m_htd to 1 once TsShow finds the
        ' row, so a second Update saves instead of adding again.
        If Not TsWrite(code, m_htd = 0, Boxes()) Then AssetCodeCombo.Focus() : Return
        Lists()
        ShowAsset(code)
    End Sub

    ''' <summary>The month's depreciation from the cost, the opening depreciation and the months of its life, and the year's months.</summary>
    Private Sub CmdAuto_Click(sender As Object, e As EventArgs)
        ' The monthly amount is replaced each time the button is clicked, which overwrites any
        ' value typed into TxtVndKH1Thang.
        TxtVndKH1Thang.Value = TsPerMonth(VndOriginalCostEditor.Value, VndAccumulatedStartEditor.Value, DepreciationPeriodEditor.Value)
        VndResidualStartEditor.Value = CDec(VndOriginalCostEditor.Value) - CDec(VndAccumulatedStartEditor.Value)
        ' The month editors are redrawn after the monthly amount changes, so they reflect the new
        ' value.
        TsShowMonths(AssetCodeCombo.Text, Boxes(), Months())
    End Sub

    Private Sub ExitButton_Click(sender As Object, e As EventArgs)
        Close()
    End Sub

    Private Sub UpdateButton_Enter(sender As Object, e As EventArgs)
        ' The button is highlighted while it has focus. UpdateButton_Leave restores the system
        ' color.
        UpdateButton.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub UpdateButton_Leave(sender As Object, e As EventArgs)
        UpdateButton.BackColor = SystemColors.Control
    End Sub

    ''' <summary>The amount and the cost from the quantity and the unit price, when a price is typed.</summary>
    Private Sub UnitPriceVndEditor_ValueChanged(sender As Object, e As EventArgs)
        ' A price of 0 returns early. Clearing the price, or changing the quantity while the price
        ' is 0, leaves the earlier total and cost as they were.
        If CDec(UnitPriceVndEditor.Value) = 0 Then Return
        ' For example, a quantity of 3 at 2,000,000 gives 6,000,000. The cost copies that total on
        ' the next line.
        TotalVndEditor.Value = CDec(QuantityEditor.Value) * CDec(UnitPriceVndEditor.Value)
        VndOriginalCostEditor.Value = TotalVndEditor.Value
    End Sub

    Private Sub QuantityEditor_ValueChanged(sender As Object, e As EventArgs)
        ' A quantity change goes through the price handler, with the same zero-price guard.
        UnitPriceVndEditor_ValueChanged(sender, e)
    End Sub

    ''' <summary>A price in USD: its amount, cost, and the price in VND at the rate.</summary>
    Private Sub UnitPriceUsdEditor_ValueChanged(sender As Object, e As EventArgs)
        ' There is no zero guard here, so a USD price of 0 sets both the USD amount and the USD
        ' cost to 0.
        txtTTUSD.Value = CDec(QuantityEditor.Value) * CDec(UnitPriceUsdEditor.Value) : UsdOriginalCostEditor.Value = txtTTUSD.Value
        ' A rate of 0 skips the conversion. For example, a USD price of 100 at a rate of 25,000
        ' gives a VND price of 2,500,000. That raises UnitPriceVndEditor_ValueChanged, and with a
        ' quantity of 3 the VND total and cost become 7,500,000.
        If CDec(ExchangeRateEditor.Value) <> 0 Then UnitPriceVndEditor.Value = CDec(UnitPriceUsdEditor.Value) * CDec(ExchangeRateEditor.Value)
    End Sub

    Private Sub UsdMonthlyDepreciationEditor_ValueChanged(sender As Object, e As EventArgs)
        ' A rate of 0 leaves the VND monthly depreciation as it was instead of setting it to 0.
        If CDec(ExchangeRateEditor.Value) <> 0 Then TxtVndKH1Thang.Value = CDec(UsdMonthlyDepreciationEditor.Value) * CDec(ExchangeRateEditor.Value)
    End Sub

    Private Sub AssetCodeCombo_KeyDown(sender As Object, e As KeyEventArgs)
        ' Enter loads the trimmed code, which is shown as either an existing asset or a new one.
        ' AccEnterTab then receives every key, Enter included, after the lookup.
        If e.KeyCode = Keys.Enter Then ShowAsset(AssetCodeCombo.Text.Trim())
        AccEnterTab(e)
    End Sub

    Private Sub ParentAssetCodeCombo_KeyDown(sender As Object, e As KeyEventArgs)
        ' The parent's name is fetched only on Enter. Typing a parent code without pressing Enter
        ' leaves the old name in ParentTentsTextBox.
        If e.KeyCode = Keys.Enter Then ParentTentsTextBox.Text = VcText("SELECT Ten_ts FROM dmtaisan WHERE Ma_ts = @p0", ParentAssetCodeCombo.Text.Trim())
        AccEnterTab(e)
    End Sub

    Private Sub GroupCodeCombo_KeyDown(sender As Object, e As KeyEventArgs)
        ' MAX returns a single name even when rows of the group carry different names. It returns
        ' NULL when no row has that group code.
        If e.KeyCode = Keys.Enter Then GroupNameTextBox.Text = VcText("SELECT MAX(Ten_nhom) FROM dmtaisan WHERE Ma_nhom = @p0", GroupCodeCombo.Text.Trim())
        AccEnterTab(e)
    End Sub

    ''' <summary>Enter on a row of the catalog shows its asset; Delete takes it out of the catalog, once confirmed.</summary>
    Private Sub AssetGrid_KeyDown(sender As Object, e As KeyEventArgs)
        ' When the grid gives no code, every key is ignored, so Enter and Delete do nothing on an
        ' empty selection.
        Dim code = TsGridCode(AssetGrid)
        If code = "" Then Return
        If e.KeyCode = Keys.Enter Then ShowAsset(code)
        ' Delete needs OK on the message box. Cancel, or any other key, leaves the catalog
        ' unchanged.
        If e.KeyCode = Keys.Delete AndAlso MsgBox("Xoá tài sản " & code & "?", MsgBoxStyle.OkCancel, "Danh mục") = MsgBoxResult.Ok Then
            AccExec("DELETE FROM dmtaisan WHERE Ma_ts = @p0", code)
            ' The lists are rebuilt so the deleted code disappears from the grid and the combos.
            ' The boxes keep whatever they were showing.
            Lists()
        End If
    End Sub

    ''' <summary>
    ''' This handler and each KeyDown handler below only pass the key to AccEnterTab, so these boxes
    ''' share one key behavior. A box that needs its own handling of a key does that work before the
    ''' call, as the asset, parent and group code handlers above do.
    ''' </summary>
    Private Sub TentsTextBox_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtDVT_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>
    ''' TotalVndEditor is filled by the price handlers, yet it is still part of the same key path.
    ''' </summary>
    Private Sub TotalVndEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub UnitPriceVndEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub QuantityEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ExchangeRateEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub txtTTUSD_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub UnitPriceUsdEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>
    ''' EndAssetCodeTextBox is not among the Boxes pairs, so TsShow and TsWrite never see its value.
    ''' It only takes part in the key path.
    ''' </summary>
    Private Sub EndAssetCodeTextBox_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ParentTentsTextBox_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CurrencyCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>
    ''' The tab control gets the same key handling as the boxes on its pages.
    ''' </summary>
    Private Sub UltraTabControl1_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VoucherCodeCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub DebitCompanyCodeCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CreditAccountCodeCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub DebitAccountCodeCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub UsefulLifeTextBox_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub DepreciationAccountCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ExpenseAccountCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub AssetAccountCombo_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub UsdMonthlyDepreciationEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub UsdOriginalCostEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtCo_Kh_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub DepreciationDateEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub PurchaseDateEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>
    ''' The residual is recalculated by ShowAsset and CmdAuto_Click, so a value typed here is
    ''' replaced on the next show or Auto.
    ''' </summary>
    Private Sub VndResidualStartEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VndAccumulatedStartEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>
    ''' The monthly amount can be typed here, or set by the USD monthly depreciation or by
    ''' CmdAuto_Click. Whichever of these comes last wins.
    ''' </summary>
    Private Sub TxtVndKH1Thang_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub DepreciationPeriodEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VndOriginalCostEditor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub GroupNameTextBox_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub SpecificationTextBox_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ModelTextBox_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub txtNamSanXuat_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CountryOfOriginTextBox_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub SymbolTextBox_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>
    ''' The twelve month handlers run from December down to January, matching the order of the
    ''' constructor's AddHandler lines.
    ''' </summary>
    Private Sub VndDepreciationMonth12Editor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VndDepreciationMonth11Editor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VndDepreciationMonth10Editor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VndDepreciationMonth09Editor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>
    ''' TxtVndKh_T08, TxtVndKh_T06 and TxtVndKh_T05 sit in the month sequence under their own names,
    ''' and Months lists them at indexes 7, 5 and 4.
    ''' </summary>
    Private Sub TxtVndKh_T08_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VndDepreciationMonth07Editor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtVndKh_T06_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtVndKh_T05_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VndDepreciationMonth04Editor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VndDepreciationMonth03Editor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VndDepreciationMonth02Editor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>
    ''' January is the last handler and sits at index 0 of Months.
    ''' </summary>
    Private Sub VndDepreciationMonth01Editor_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
End Class
