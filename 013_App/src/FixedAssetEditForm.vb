Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinExplorerBar

''' <summary>
''' Entry form for one fixed asset. Its controls are declared in the designer part, and their events
''' are wired by AddHandler in the constructor rather than by Handles clauses.
''' </summary>
Public NotInheritable Class FixedAssetEditForm

#Region "Declare"
    Dim cnMain As SqlConnection
    Public _editCode As String
    Public _editName As String
    Public _editValue As String
    Private m_htd As Integer
    Private daTaIns As SqlDataAdapter
    Private dmTaiSan_nhom As DataTable
#End Region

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
        AddHandler QuantityEditor.ValueChanged, AddressOf QuantityEditor_ValueChanged
        AddHandler ExchangeRateEditor.KeyDown, AddressOf ExchangeRateEditor_KeyDown
        AddHandler txtTTUSD.KeyDown, AddressOf txtTTUSD_KeyDown
        AddHandler UnitPriceUsdEditor.KeyDown, AddressOf UnitPriceUsdEditor_KeyDown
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

End Class
