<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FixedAssetEditForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MainGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TentsTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UpdateButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtDVT As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents QuantityLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TotalVndEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UnitPriceVndEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents QuantityEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblTyGia As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExchangeRateEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TotalUsdLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UnitPriceUsdLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTTUSD As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UnitPriceUsdEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents EndAssetCodeTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents AssetCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ParentAssetCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ParentAssetCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ParentTentsTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ParentEndAssetCodeTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents AssetGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents TentsLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents AssetCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MaxAssetCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CurrencyCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CurrencyLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents SharedControlsPage As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CompanyNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CreditAccountNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DebitCompanyNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DebitAccountNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents VoucherCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents DebitCompanyCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CreditAccountCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents DebitAccountCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UsefulLifeTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents DepreciationAccountCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ExpenseAccountCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents AssetAccountCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UsdResidualStartEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtUsdLKKH_DauNam As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UsdMonthlyDepreciationEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UsdOriginalCostEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtCo_Kh As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents DepreciationDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents PurchaseDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents VndResidualStartEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents VndAccumulatedStartEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtVndKH1Thang As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents DepreciationPeriodEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents DepreciationLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents VndOriginalCostEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TabPage2Control As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents GroupCodeLabel As System.Windows.Forms.Label
    Friend WithEvents GroupNameTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents SpecificationLabel As System.Windows.Forms.Label
    Friend WithEvents SpecificationTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ModelLabel As System.Windows.Forms.Label
    Friend WithEvents ModelTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents YearOfManufactureLabel As System.Windows.Forms.Label
    Friend WithEvents txtNamSanXuat As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CountryOfOriginLabel As System.Windows.Forms.Label
    Friend WithEvents CountryOfOriginTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents SymbolLabel As System.Windows.Forms.Label
    Friend WithEvents SymbolTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents GroupCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UsdLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Caption20Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Caption19Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Caption18Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Caption17Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Caption16Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Caption15Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Caption14Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Caption13Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Caption12Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Caption11Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Caption10Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Caption8Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Caption4Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Caption1Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CmdAuto As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Caption32Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents VndDepreciationMonth12Editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel31 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents VndDepreciationMonth11Editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel30 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents VndDepreciationMonth10Editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Caption29Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents VndDepreciationMonth09Editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel28 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtVndKh_T08 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Caption27Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents VndDepreciationMonth07Editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Caption26Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtVndKh_T06 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Caption25Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtVndKh_T05 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel24 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents VndDepreciationMonth04Editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Caption23Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents VndDepreciationMonth03Editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Caption22Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents VndDepreciationMonth02Editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Caption21Label As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents VndDepreciationMonth01Editor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
