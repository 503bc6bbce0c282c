Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        MainGroupBox = New UltraGroupBox() : TentsTextBox = New UltraTextEditor() : TitleLabel = New UltraLabel() : UpdateButton = New UltraButton() : Label2 = New UltraLabel()
        Label6 = New UltraLabel() : TxtDVT = New UltraTextEditor() : Label5 = New UltraLabel() : Label3 = New UltraLabel() : QuantityLabel = New UltraLabel()
        TotalVndEditor = New UltraNumericEditor() : UnitPriceVndEditor = New UltraNumericEditor() : QuantityEditor = New UltraNumericEditor() : lblTyGia = New UltraLabel()
        ExchangeRateEditor = New UltraNumericEditor() : TotalUsdLabel = New UltraLabel() : UnitPriceUsdLabel = New UltraLabel() : txtTTUSD = New UltraNumericEditor()
        UnitPriceUsdEditor = New UltraNumericEditor() : EndAssetCodeTextBox = New UltraTextEditor() : AssetCodeCombo = New UltraCombo() : ParentAssetCodeCombo = New UltraCombo()
        ParentAssetCodeLabel = New UltraLabel() : ParentTentsTextBox = New UltraTextEditor() : ParentEndAssetCodeTextBox = New UltraTextEditor() : AssetGrid = New UltraGrid()
        TentsLabel = New UltraLabel() : AssetCodeLabel = New UltraLabel() : MaxAssetCodeLabel = New UltraLabel() : CurrencyCombo = New UltraComboEditor()
        CurrencyLabel = New UltraLabel() : UltraTabControl1 = New UltraTabControl() : SharedControlsPage = New UltraTabSharedControlsPage()
        UltraTabPageControl1 = New UltraTabPageControl() : CompanyNameLabel = New UltraLabel() : CreditAccountNameLabel = New UltraLabel()
        DebitCompanyNameLabel = New UltraLabel() : DebitAccountNameLabel = New UltraLabel() : VoucherCodeCombo = New UltraCombo() : DebitCompanyCodeCombo = New UltraCombo()
        CreditAccountCodeCombo = New UltraCombo() : DebitAccountCodeCombo = New UltraCombo() : UsefulLifeTextBox = New UltraTextEditor()
        DepreciationAccountCombo = New UltraCombo() : ExpenseAccountCombo = New UltraCombo() : AssetAccountCombo = New UltraCombo()
        UsdResidualStartEditor = New UltraNumericEditor() : TxtUsdLKKH_DauNam = New UltraNumericEditor() : UsdMonthlyDepreciationEditor = New UltraNumericEditor()
        UsdOriginalCostEditor = New UltraNumericEditor() : TxtCo_Kh = New UltraComboEditor() : DepreciationDateEditor = New UltraDateTimeEditor()
        PurchaseDateEditor = New UltraDateTimeEditor() : VndResidualStartEditor = New UltraNumericEditor() : VndAccumulatedStartEditor = New UltraNumericEditor()
        TxtVndKH1Thang = New UltraNumericEditor() : DepreciationPeriodEditor = New UltraNumericEditor() : DepreciationLabel = New UltraLabel()
        VndOriginalCostEditor = New UltraNumericEditor() : TabPage2Control = New UltraTabPageControl() : GroupCodeLabel = New Label() : GroupNameTextBox = New UltraTextEditor()
        SpecificationLabel = New Label() : SpecificationTextBox = New UltraTextEditor() : ModelLabel = New Label() : ModelTextBox = New UltraTextEditor()
        YearOfManufactureLabel = New Label() : txtNamSanXuat = New UltraTextEditor() : CountryOfOriginLabel = New Label() : CountryOfOriginTextBox = New UltraTextEditor()
        SymbolLabel = New Label() : SymbolTextBox = New UltraTextEditor() : GroupCodeCombo = New UltraCombo() : UsdLabel = New UltraLabel() : Caption20Label = New UltraLabel()
        Caption19Label = New UltraLabel() : Caption18Label = New UltraLabel() : Caption17Label = New UltraLabel() : Caption16Label = New UltraLabel()
        Caption15Label = New UltraLabel() : Caption14Label = New UltraLabel() : Caption13Label = New UltraLabel() : Caption12Label = New UltraLabel()
        Caption11Label = New UltraLabel() : Caption10Label = New UltraLabel() : UltraLabel9 = New UltraLabel() : Caption8Label = New UltraLabel() : UltraLabel7 = New UltraLabel()
        Caption4Label = New UltraLabel() : Caption1Label = New UltraLabel() : ExitButton = New UltraButton() : CmdAuto = New UltraButton() : Caption32Label = New UltraLabel()
        VndDepreciationMonth12Editor = New UltraNumericEditor() : UltraLabel31 = New UltraLabel() : VndDepreciationMonth11Editor = New UltraNumericEditor()
        UltraLabel30 = New UltraLabel() : VndDepreciationMonth10Editor = New UltraNumericEditor() : Caption29Label = New UltraLabel()
        VndDepreciationMonth09Editor = New UltraNumericEditor() : UltraLabel28 = New UltraLabel() : TxtVndKh_T08 = New UltraNumericEditor() : Caption27Label = New UltraLabel()
        VndDepreciationMonth07Editor = New UltraNumericEditor() : Caption26Label = New UltraLabel() : TxtVndKh_T06 = New UltraNumericEditor() : Caption25Label = New UltraLabel()
        TxtVndKh_T05 = New UltraNumericEditor() : UltraLabel24 = New UltraLabel() : VndDepreciationMonth04Editor = New UltraNumericEditor() : Caption23Label = New UltraLabel()
        VndDepreciationMonth03Editor = New UltraNumericEditor() : Caption22Label = New UltraLabel() : VndDepreciationMonth02Editor = New UltraNumericEditor()
        Caption21Label = New UltraLabel() : VndDepreciationMonth01Editor = New UltraNumericEditor()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 6, 500, 22) : TitleLabel.Text = "DANH MỤC TÀI SẢN CỐ ĐỊNH" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        MainGroupBox.Bounds = New Rectangle(12, 30, 736, 152) : MainGroupBox.Text = "Thông tin chung"
        Dim p As Control = MainGroupBox
        VcRow(p, 8, 20, AssetCodeLabel, 80, "Mã tài sản", AssetCodeCombo, 110, Nothing, Label6, 50, "Cấp cuối", EndAssetCodeTextBox, 30, Nothing, MaxAssetCodeLabel, 250, Nothing)
        VcRow(p, 8, 46, TentsLabel, 80, "Tên tài sản", TentsTextBox, 440, Nothing)
        VcRow(p, 8, 72, ParentAssetCodeLabel, 80, "Mã TS mẹ", ParentAssetCodeCombo, 110, Nothing, ParentEndAssetCodeTextBox, 30, Nothing, ParentTentsTextBox, 292, Nothing)
        VcRow(p, 8, 98, Label2, 80, "Đơn vị tính", TxtDVT, 90, Nothing, QuantityLabel, 90, "Số lượng", QuantityEditor, 100, Nothing, CurrencyLabel, 75, "Loại tiền", CurrencyCombo, 70, Nothing, lblTyGia, 85, "Tỷ giá", ExchangeRateEditor, 70, Nothing)
        VcRow(p, 8, 124, Label3, 80, "Đơn giá VNĐ", UnitPriceVndEditor, 90, Nothing, Label5, 90, "Thành tiền VNĐ", TotalVndEditor, 100, Nothing, UnitPriceUsdLabel, 75, "Đơn giá USD", UnitPriceUsdEditor, 70, Nothing, TotalUsdLabel, 85, "Thành tiền USD", txtTTUSD, 70, Nothing)
        UltraTabControl1.Bounds = New Rectangle(12, 188, 736, 292)
        UltraTabPageControl1.Text = "Khấu hao" : TabPage2Control.Text = "Thông tin khác"
        p = UltraTabPageControl1
        VcRow(p, 216, 2, UsdLabel, 90, "USD")
        VcRow(p, 8, 22, Caption1Label, 100, "Nguyên giá", VndOriginalCostEditor, 100, Nothing, UsdOriginalCostEditor, 90, Nothing, Caption4Label, 80, "Ngày mua", PurchaseDateEditor, 100, Nothing, UltraLabel7, 80, "Ngày tính KH", DepreciationDateEditor, 100, Nothing)
        VcRow(p, 8, 48, UltraLabel9, 100, "Khấu hao 1 tháng", TxtVndKH1Thang, 100, Nothing, UsdMonthlyDepreciationEditor, 90, Nothing, Caption8Label, 80, "Số tháng KH", DepreciationPeriodEditor, 100, Nothing, DepreciationLabel, 80, "Khấu hao", TxtCo_Kh, 100, Nothing)
        VcRow(p, 8, 74, Caption10Label, 100, "HM luỹ kế đầu kỳ", VndAccumulatedStartEditor, 100, Nothing, TxtUsdLKKH_DauNam, 90, Nothing, Caption12Label, 80, "TK tài sản", AssetAccountCombo, 100, Nothing, Caption13Label, 80, "TK khấu hao", DepreciationAccountCombo, 100, Nothing)
        VcRow(p, 8, 100, Caption11Label, 100, "Giá trị còn lại", VndResidualStartEditor, 100, Nothing, UsdResidualStartEditor, 90, Nothing, Caption14Label, 80, "TK chi phí", ExpenseAccountCombo, 100, Nothing, Caption15Label, 80, "Bộ phận SD", UsefulLifeTextBox, 100, Nothing)
        VcRow(p, 8, 126, Caption16Label, 100, "Mã chứng từ", VoucherCodeCombo, 100, Nothing, CompanyNameLabel, 194, Nothing, Caption17Label, 80, "TK nợ", DebitAccountCodeCombo, 100, Nothing, DebitAccountNameLabel, 100, Nothing)
        VcRow(p, 8, 152, Caption18Label, 100, "TK có", CreditAccountCodeCombo, 100, Nothing, CreditAccountNameLabel, 194, Nothing, Caption19Label, 80, "Đối tượng nợ", DebitCompanyCodeCombo, 100, Nothing, DebitCompanyNameLabel, 100, Nothing)
        VcRow(p, 8, 180, Caption20Label, 300, "Khấu hao các tháng trong năm")
        VcRow(p, 8, 204, Caption21Label, 30, "T1", VndDepreciationMonth01Editor, 80, Nothing, Caption22Label, 30, "T2", VndDepreciationMonth02Editor, 80, Nothing, Caption23Label, 30, "T3", VndDepreciationMonth03Editor, 80, Nothing,
              UltraLabel24, 30, "T4", VndDepreciationMonth04Editor, 80, Nothing, Caption25Label, 30, "T5", TxtVndKh_T05, 80, Nothing, Caption26Label, 30, "T6", TxtVndKh_T06, 80, Nothing)
        VcRow(p, 8, 230, Caption27Label, 30, "T7", VndDepreciationMonth07Editor, 80, Nothing, UltraLabel28, 30, "T8", TxtVndKh_T08, 80, Nothing, Caption29Label, 30, "T9", VndDepreciationMonth09Editor, 80, Nothing,
              UltraLabel30, 30, "T10", VndDepreciationMonth10Editor, 80, Nothing, UltraLabel31, 30, "T11", VndDepreciationMonth11Editor, 80, Nothing, Caption32Label, 30, "T12", VndDepreciationMonth12Editor, 80, Nothing)
        p = TabPage2Control
        VcRow(p, 8, 10, GroupCodeLabel, 100, "Mã nhóm", GroupCodeCombo, 100, Nothing, GroupNameTextBox, 300, Nothing)
        VcRow(p, 8, 36, SpecificationLabel, 100, "Quy cách", SpecificationTextBox, 404, Nothing)
        VcRow(p, 8, 62, ModelLabel, 100, "Model", ModelTextBox, 200, Nothing, YearOfManufactureLabel, 96, "Năm sản xuất", txtNamSanXuat, 100, Nothing)
        VcRow(p, 8, 88, CountryOfOriginLabel, 100, "Nước sản xuất", CountryOfOriginTextBox, 200, Nothing, SymbolLabel, 96, "Ký hiệu", SymbolTextBox, 100, Nothing)
        UltraTabControl1.Controls.AddRange(New Control() {SharedControlsPage, UltraTabPageControl1, TabPage2Control}) ' the pages filled first: the shared page goes under their controls
        AssetGrid.Bounds = New Rectangle(12, 486, 736, 150) : AssetGrid.ReadOnly = True : AssetGrid.AllowUserToAddRows = False : AssetGrid.AllowUserToDeleteRows = False
        CmdAuto.Bounds = New Rectangle(468, 644, 90, 26) : CmdAuto.Text = "Tính khấu hao"
        UpdateButton.Bounds = New Rectangle(563, 644, 90, 26) : UpdateButton.Text = "Cập nhật"
        ExitButton.Bounds = New Rectangle(658, 644, 90, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(760, 680)
        Controls.AddRange(New Control() {TitleLabel, MainGroupBox, UltraTabControl1, AssetGrid, CmdAuto, UpdateButton, ExitButton})
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh mục tài sản cố định"
        Name = "FixedAssetEditForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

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
