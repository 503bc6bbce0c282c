Imports System.Data.SqlClient
Imports System.Reflection
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' The main window's jobs: the session in the status labels, the menu items and list views that
''' open the program's forms, exit; and the members that forms read from it as My.Forms.SMenu.
''' </summary>
Partial Public NotInheritable Class RibbonForm
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend ReadOnly Ham_vung As New HamVung
    Private _dmHopDong As DataTable

    ''' <summary>
    ''' One line per menu item: the form it opens (App's by class, others by type and assembly;
    ''' "" where no form of the program fits yet). A form that is not in the build yet (not
    ''' compiled, or without its InitializeComponent) leaves its item disabled until it is.
    ''' </summary>
    Private Sub WireMenu()
        Wire(Bar_CongCu_ChonExcel, "")
        Wire(Bar_dm_chung_01, "AccountEntryForm")
        Wire(Bar_dm_chung_02, "BankAccountForm")
        Wire(Bar_dm_chung_03, "ContractEntryForm")
        Wire(Bar_dm_chung_04, "ContractGroupForm")
        Wire(Bar_dm_chung_05, "OrderForm")
        Wire(Bar_dm_chung_06, "WarrantyEntryForm")
        Wire(Bar_dm_chung_07, "DeductionSelectionForm")
        Wire(Bar_dm_chung_08, "NoteEditForm")
        Wire(Bar_dm_cn_01, "PartnerEditForm")
        Wire(Bar_dm_cn_02, "ObjectUpdateForm")
        Wire(Bar_dm_cn_03, "DebtBalanceForm")
        Wire(Bar_dm_cn_04, "DebtMatchForm")
        Wire(Bar_dm_cn_05, "InvoiceGridForm")
        Wire(Bar_dm_cn_06, "DhbListForm")
        Wire(Bar_dm_hh_01, "ProductEditForm")
        Wire(Bar_dm_hh_02, "ProductGroupForm")
        Wire(Bar_dm_hh_03, "StockGroupForm")
        Wire(Bar_dm_hh_04, "ProductUnitForm")
        Wire(Bar_dm_cp_01, "CostCenterForm")
        Wire(Bar_dm_cp_02, "DebtRatioForm")
        Wire(Bar_dm_cp_03, "MaterialNormForm")
        Wire(Bar_NhapPs_01, "AccountingVoucherForm")
        Wire(Bar_NhapPs_02, "InvoiceEntryForm")
        Wire(Bar_NhapPs_03, "VoucherForm")
        Wire(Bar_NhapPs_04, "JournalEntryForm")
        Wire(Bar_NhapPs_05, "DiscountVoucherForm")
        Wire(Bar_Nhap_PT_HD, "DebtPaymentForm")
        Wire(Bar_Nhap_PC, "PayableVoucherForm")
        Wire(Bar_Soketoan_01, "ReportPrintForm")
        Wire(Bar_Soketoan_02, "AccountReportForm")
        Wire(Bar_Soketoan_03, "AccountPrintForm2")
        Wire(Bar_Soketoan_04, "AccountPrintForm")
        Wire(Bar_Soketoan_05, "AccountPrintForm4")
        Wire(Bar_Soketoan_06, "AccountPrintForm7")
        Wire(Bar_Soketoan_07, "AccountPrintForm5")
        Wire(Bar_Soketoan_08, "AccountPrintForm6")
        Wire(Bar_Soketoan_09, "AccountPrintForm8")
        Wire(Bar_Soketoan_10, "AccountListPrintForm")
        Wire(Bar_Soketoan_11, "AccountLookupForm")
        Wire(Bar_Soketoan_12, "Tonghop_ngay")
        Wire(Bar_Soketoan_13, "Ket_Chuyen")
        Wire(Bar_Soketoan_14, "frmLapSoKeToan")
        Wire(Bar_Soketoan_15, "Accounting.MonthlyVoucherPrintForm, App")
        Wire(BarButtonItem39, "Accounting.DateRangePrintForm, App")
        Wire(BarButtonItem40, "AccountPrintForm3")
        Wire(BarButtonItem41, "AccountReportForm2")
        Wire(BarButtonItem42, "AccountReportForm3")
        Wire(BarButtonItem43, "LanguagePrintForm")
        Wire(BarButtonItem44, "SimplePrintForm")
        Wire(BarButtonItem45, "PrintOptionsForm")
        Wire(BarButtonItem46, "PrintOptionsForm2")
        Wire(BarButtonItem47, "PrintOptionsForm3")
        Wire(BarButtonItem48, "PrintOptionsForm4")
        Wire(BarButtonItem15, "VoucherPrintForm")
        Wire(BarButtonItem16, "LedgerExportForm")
        Wire(Bar_So_ktdm_01, "StockReportForm2")
        Wire(Bar_So_ktdm_02, "InventorySummaryForm")
        Wire(Bar_So_ktdm_03, "ReportPrintForm5")
        Wire(Bar_So_ktdm_04, "WarehouseStockExportForm")
        Wire(Bar_So_ktdm_05, "ReportSelectionForm")
        Wire(Bar_so_ktdmkho_01, "InventoryCheckForm")
        Wire(Bar_so_ktdmkho_02, "ExportStockForm")
        Wire(Bar_so_ktdmlo_01, "LotStockPrintForm")
        Wire(Bar_so_ktdmlo_02, "LotEntryForm2")
        Wire(Bar_so_ktdmlo_03, "BatchGridForm")
        Wire(Bar_so_ktdmlo_04, "BalancePrintForm")
        Wire(Bar_SoCongNo_dt_01, "ReportPrintForm11")
        Wire(Bar_SoCongNo_dt_02, "ReportPrintForm12")
        Wire(Bar_SoCongNo_dt_03, "CustomerReportForm")
        Wire(Bar_SoCongNo_dt_04, "OpeningBalanceForm")
        Wire(Bar_SoCongNo_dt_05, "ReportPrintForm10")
        Wire(Bar_SoCongNo_dt_06, "ReportPrintForm6")
        Wire(Bar_SoCongNo_dt_07, "ReportPrintForm14")
        Wire(Bar_SoCongNo_dt_08, "ReportPrintForm7")
        Wire(Bar_SoCongNo_dt_09, "ReportPrintForm13")
        Wire(BarButtonItem76, "PrintReportForm")
        Wire(BarButtonItem78, "PrintReportForm2")
        Wire(BarButtonItem79, "LedgerExportForm2")
        Wire(So_ktcn_ct_01, "VoucherPrintForm2")
        Wire(So_ktcn_ct_02, "VoucherPrintForm6")
        Wire(So_ktcn_ct_03, "LedgerPrintForm")
        Wire(So_ktcn_ct_04, "LedgerPrintForm2")
        Wire(So_kthoadon_01, "PeriodReportForm")
        Wire(So_kthoadon_02, "ReportPrintForm2")
        Wire(So_kthoadon_03, "InvoicePostingForm")
        Wire(So_kthoadon_04, "DiscountForm")
        Wire(Bar_So_kthd_02, "MonthlySalesReportForm")
        Wire(Bar_So_kthd_03, "RevenueReportForm")
        Wire(Bar_So_kthd_04, "SalesReportForm")
        Wire(Bar_So_kthd_05, "SalesReportForm2")
        Wire(Bar_So_kthd_06, "SalesReportForm3")
        Wire(Bar_So_kthd_07, "ReportPrintForm9")
        Wire(Bar_soptdt_01, "MonthlyReportForm")
        Wire(Bar_soptdt_02, "MonthlyReportForm2")
        Wire(Bar_soptdt_03, "MonthlyReportForm3")
        Wire(Bar_soptdt_04, "CategoryReportForm")
        Wire(Bar_soptdt_05, "DetailedExportForm")
        Wire(Bar_soptdt_06, "MonthRangeExportForm")
        Wire(Bar_soptdt_07, "MonthEndReportForm")
        Wire(Bar_soptdt_08, "PrintTemplateForm")
        Wire(Bar_soptdt_09, "ExcelExportForm")
        Wire(Bar_soptdt_10, "ExcelExportForm2")
        Wire(Bar_soptdt_11, "VoucherReportForm")
        Wire(Bar_soptdt_12, "VoucherExportForm")
        Wire(Bar_soptdt_14, "VoucherSummaryForm")
        Wire(BarButtonItem80, "SalesInvoiceForm")
        Wire(Bar_Soptcp_01, "CostSummaryForm")
        Wire(Bar_Soptcp_02, "ChargeReportForm")
        Wire(Bar_Soptcp_03, "ExpenseReportDialog")
        Wire(Bar_Soptcp_04, "VoucherPrintForm7")
        Wire(Bar_Soptcp_05, "VoucherPrintForm4")
        Wire(Bar_Soptcp_06, "VoucherPrintForm3")
        Wire(Bar_Soptcp_07, "VoucherPrintForm5")
        Wire(Bar_Soptcp_08, "ReportPrintForm8")
        Wire(Bar_so_ktgtct_01, "CostAggregationForm")
        Wire(Bar_so_ktgtct_02, "CostAllocationForm")
        Wire(Bar_so_ktgtct_03, "CostAllocationForm2")
        Wire(Bar_so_ktgtct_04, "CostAllocationForm3")
        Wire(Bar_so_ktgtct_05, "DataSummaryForm")
        Wire(Bar_so_ktgtct_06, "WipCostProcessForm")
        Wire(Bar_so_ktgtct_07, "KtgtctListForm")
        Wire(Bar_so_ktgtct_08, "DebtEntryForm")
        Wire(Bar_so_ktgtct_09, "ProductNormForm3")
        Wire(Bar_so_ktgtct_10, "MaterialNormForm2")
        Wire(Bar_BCTC_01, "ReportSelectionForm2")
        Wire(Bar_BCTC_02, "ReportPrintForm4")
        Wire(Bar_BCTC_03, "PeriodOptionsForm")
        Wire(Bar_BCTC_04, "LedgerRangeDialog")
        Wire(Bar_BCTC_05, "ReportPrintForm3")
        Wire(Bar_BCTC_06, "LedgerCheckForm")
        Wire(Bar_BCTC_07_01, "PeriodSelectForm")
        Wire(Bar_BCTC_07_02, "MergeReportForm")
        Wire(Bar_BCTC_07_03, "")
        Wire(Bar_BCTC_07_04, "")
        Wire(Bar_BCTC_07_05, "")
        Wire(Bar_BCTC_07_06, "")
        Wire(Bar_BCTC_08_01, "ReportMenuForm")
        Wire(Bar_BCTC_08_02, "LedgerForm")
        Wire(Bar_BCTC_08_03, "LedgerForm2")
        Wire(Bar_Thue_01, "VatDeclarationForm")
        Wire(Bar_Thue_02, "VatReportForm")
        Wire(Bar_Thue_03, "TaxReportForm")
        Wire(Bar_Thue_04, "TaxDeclarationPrintForm")
        Wire(Bar_Thue_05, "TaxListForm")
        Wire(Bar_Thue_06, "TaxForm")
        Wire(Bar_Thue_07, "VoucherEntryForm2")
        Wire(Bar_tscd_01, "FixedAssetEditForm")
        Wire(Bar_tscd_02, "AssetDetailForm")
        Wire(Bar_tscd_03, "SaleForm")
        Wire(Bar_tscd_04, "PostingForm")
        Wire(Bar_tscd_05, "")
        Wire(Bar_tscd_06, "")
        Wire(Bar_cpcpb_01, "ExpenseAllocationForm")
        Wire(Bar_cpcpb_02, "AllocationProcessForm")
        Wire(Bar_cpcpb_03, "AllocationRateForm")
        Wire(Bar_cpcpb_04, "AllocationEditForm")
        Wire(Bar_cpcpb_05, "AllocationForm7")
        Wire(Bar_luong_tv_01, "SalaryEntryForm")
        Wire(Bar_luong_tv_02, "SalaryDetailForm")
        Wire(Bar_luong_tv_03, "SalaryPrintForm")
        Wire(Bar_luong_tv_04, "DepartmentSelectionForm")
        Wire(Bar_luong_tv_05, "PayrollRangeForm")
        Wire(Bar_luong_vp_01, "PayrollMonthForm")
        Wire(Bar_luong_vp_02, "SourceSelectionForm3")
        Wire(Bar_luong_vp_03, "MonthCopyForm")
        Wire(Bar_luong_vp_04, "")
        Wire(Bar_luong_vp_05, "")
        Wire(Bar_luong_vp_06, "")
        Wire(Bar_luong_vp_07, "")
        Wire(Bar_luong_vp_08, "")
        Wire(Bar_luong_vp_09, "")
        Wire(Bar_luong_vp_10, "")
        Wire(Bar_luong_vp_11, "")
        Wire(Bar_luong_vp_12, "")
        Wire(BarButtonItem124, "")
        Wire(BarButtonItem125, "")
        Wire(BarButtonItem132, "")
        Wire(BarButtonItem133, "")
        Wire(BarButtonItem134, "")
        Wire(BarButtonItem135, "")
        Wire(BarButtonItem141, "")
        Wire(Bar_BaoCaoLuong_01, "PayrollSourceDialog")
        Wire(Bar_BaoCaoLuong_02, "")
        Wire(Bar_BaoCaoLuong_03, "")
        Wire(Bar_BaoCaoLuong_04, "")
        Wire(Bar_Luong_khac_01, "")
        Wire(Bar_Luong_khac_02, "")
        Wire(Bar_Luong_khac_03, "")
        Wire(Bar_Luong_khac_04, "")
        Wire(Bar_Luong_khac_05, "")
        Wire(Bar_xlct_01_01, "AccountPostingForm")
        Wire(Bar_xlct_01_02, "AccountingClosingForm")
        Wire(Bar_xlct_02_01, "WarehouseTransferForm")
        Wire(Bar_xlct_02_02, "WarehouseProcessForm")
        Wire(Bar_xlct_02_03, "MonthlyLedgerForm")
        Wire(Bar_xlct_02_04, "PeriodProcessForm")
        Wire(Bar_xlct_02_05, "MonthlyProcessForm")
        Wire(Bar_xlct_02_06, "LedgerProcessForm")
        Wire(Bar_xlct_03_01, "AllocationForm")
        Wire(Bar_xlct_03_02, "AllocationForm2")
        Wire(Bar_xlct_03_03, "AllocationForm3")
        Wire(Bar_xlct_03_04, "AllocationForm4")
        Wire(Bar_xlct_03_05, "AllocationForm5")
        Wire(Bar_xlct_03_06, "AllocationForm6")
        Wire(Bar_xlct_03_07, "AllocationForm8")
        Wire(Bar_xlct_03_08, "AllocationProcessForm2")
        Wire(Bar_xlct_03_09, "AllocationDialog")
        Wire(Bar_xlct_03_10, "PeriodProcessForm2")
        Wire(Bar_xlct_03_11, "DateRangeForm2")
        Wire(Bar_xlct_03_12, "SupplementDialog")
        Wire(Bar_xlct_03_13, "ProductRatioForm")
        Wire(Bar_xlct_03_14, "ProductQuantityForm")
        Wire(Bar_xlct_04_01, "PaymentForm")
        Wire(Bar_xlct_04_02, "MaturityDateForm")
        Wire(Bar_xlct_04_03, "VoucherReversalForm")
        Wire(Bar_xlct_05_01, "AmountRoundingForm")
        Wire(Bar_xlct_05_02, "SortProgressForm")
        Wire(Bar_xlct_05_03, "PeriodReportForm2")
        Wire(Bar_xlct_05_04, "PeriodRangeForm")
        Wire(Bar_xlct_05_05, "MergeProgressForm")
        Wire(Bar_xlct_05_06, "DateRangeForm")
        Wire(Bar_xlct_05_07, "VoucherProcessingForm")
        Wire(Bar_xlct_06_01, "ProductNormForm")
        Wire(Bar_xlct_06_02, "ProductNormForm2")
        Wire(Bar_xlct_06_03, "MaterialQuantityForm")
        Wire(BarButtonItem159, "MaterialMatchForm")
        Wire(BarButtonItem160, "ProductEntryForm2")
        Wire(BarButtonItem169, "ProductStockForm")
        Wire(Bar_phanquyen_01, "LockPermissionForm")
        Wire(Bar_phanquyen_02, "ChangePasswordForm")
        Wire(Bar_phanquyen_03, "LoginForm")
        Wire(Bar_phanquyen_04, "")
        Wire(Bar_phanquyen_05, "")
        Wire(Bar_phanquyen_06, "")
        Wire(Bar_phanquyen_07, "")
        Wire(Bar_phanquyen_09, "")
        Wire(Bar_phanquyen_10, "")
        Wire(Bar_phanquyen_11, "")
        Wire(Bar_BaoTriHeThong_01, "App.Singletons.MaintenanceForm, App.Singletons")
        Wire(Bar_BaoTriHeThong_02, "BackupProgressForm")
        Wire(Bar_BaoTriHeThong_03, "DatabaseUpdateForm")
        Wire(Bar_BaoTriHeThong_04, "DatabaseUpdateForm2")
        Wire(Bar_baotri_01, "DatabaseSetupForm")
        Wire(Bar_baotri_02, "AddColumnsForm")
        Wire(Bar_baotri_03, "TableReplaceForm")
        Wire(Bar_baotri_04, "TextReplaceForm")
        Wire(Bar_baotri_05, "CacheCleanupDialog")
        Wire(Bar_baotri_06, "TableListForm")
        Wire(BarButtonItem194, "DatabaseLoginForm")
        Wire(BarButtonItem210, "ServerSelectDialog")
        Wire(Bar_Cfg_01, "ConnectionSettingsForm")
        Wire(Bar_Cfg_02, "PeriodSelectionForm")
        Wire(Bar_Cfg_03, "GridListForm")
        Wire(BarButtonItem1, "FormatSettingsForm")
        Wire(Bar_CongCu_01, "ConvertDB.VietFontConverter.frmMain, ConvertDB")
        Wire(Bar_CongCu_02, "FontStyleForm")
        Wire(Bar_CongCu_03, "ExcelImportForm")
        Wire(Bar_CongCu_04, "ImportForm")
        Wire(Bar_CongCu_05, "ExportForm")
        Wire(Bar_CongCu_06, "FmFomat_Exel_4")
        Wire(Bar_CongCu_07, "GridAppearanceForm")
        Wire(Bar_CongCu_08, "ExpressionCalculatorForm")
        Wire(Bar_CongCu_09, "ColumnProcessForm")
        Wire(Bar_CongCu_10, "DataSourceImportForm")
        Wire(Bar_CongCu_11, "FmThietLapIn")
        Wire(Bar_CongCu_12, "GridFormatDialog")
        Wire(Bar_CongCu_13, "DataEditorForm")
        Wire(Bar_CongCu_14, "LayoutExportForm")
        Wire(Bar_CongCu_15, "DataSourceForm")
        Wire(Bar_CongCu_16, "NumberRangeForm")
        Wire(Bar_CongCu_17, "FixedColumnsForm")
        Wire(Bar_CongCu_18, "ColumnMergeForm")
        Wire(Bar_CongCu_19, "ColumnFilterForm2")
        Wire(Bar_CongCu_20, "SearchForm")
        AddHandler Bar_CongCu_21.ItemClick, AddressOf MenuItem_ItemClick
        Wire(Bar_congcu_01_01, "ColumnSelectForm")
        Wire(Bar_congcu_01_02, "ColumnFilterForm")
        Wire(Bar_congcu_01_03, "ColumnFilterEditorForm")
        Wire(Bar_congcu_01_04, "ColumnFilterForm3")
        Wire(Bar_congcu_01_05, "FilterPreviewForm")
        Wire(Bar_congcu_01_06, "KeyboardColumnFilterForm")
        Wire(Bar_congcu_01_07, "ConditionInputForm")
        Wire(Bar_congcu_01_08, "SourceListForm")
        Wire(Bar_congcu_01_09, "SourceSelectionForm")
        Wire(Bar_congcu_khac_01, "NoteForm")
        Wire(Bar_congcu_khac_02, "CommandListForm")
        Wire(Bar_congcu_khac_03, "ItemListForm")
        Wire(Bar_congcu_khac_04, "DataGridForm")
        Wire(Bar_congcu_khac_05, "LookupListForm")
        Wire(Bar_congcu_khac_06, "VoucherListForm")
        Wire(Bar_congcu_khac_07, "ReceiptGridForm")
        Wire(Bar_congcu_khac_08, "ContractGridForm")
        Wire(Bar_congcu_khac_10, "WarrantyListForm")
        Wire(Bar_congcu_khac_11, "PgHListForm")
        Wire(BarChonKieu_BRAVALIA, "MainForm2")
        Wire(BarButtonItem2, "MainForm")
        Wire(BarButtonItem3, "MainMenuForm")
        Wire(BarButtonItem4, "MainMenuForm2")
        Wire(BarButtonItem147, "NavigationMenuForm")
        Wire(BarButtonItem148, "StageNavigationForm")
        Wire(BarButtonItem149, "TabbedNavigationForm")
        Wire(BarLargeButtonItem2, "CustomerCodeForm")
        Wire(BarLargeButtonItem3, "CustomerInfoForm")
    End Sub

    Private Sub Wire(ByVal item As BarItem, ByVal formName As String)
        If MenuForms.Wire(item, formName) Then AddHandler item.ItemClick, AddressOf MenuItem_ItemClick
    End Sub

    Private Sub MenuItem_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        If e.Item Is Bar_So_kthd_07 Then
            OpenContractLedger()
        ElseIf e.Item Is Bar_CongCu_01 Then
            MenuForms.StartConvertDB()
        ElseIf e.Item Is Bar_CongCu_21 Then
            OpenPagedDataView()
        Else
            MenuForms.Run(e.Item)
        End If
    End Sub

    ' The contract ledger: a window over its grid (ReportGrid), and ReportPrintForm9 over it, handed
    ' that window and grid as the source that its choices filter.
    Private Sub OpenContractLedger()
        Dim grid As New ReportGrid With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}, report As New Form With {.Text = Bar_So_kthd_07.Caption, .Size = New Size(900, 500)}
        report.Controls.Add(grid)
        report.Show()
        Call New ReportPrintForm9().loadform("so_cai_chi_tiet_doanh_thu", report, grid)
    End Sub

    ' The paged view (a UserControl) of the table chosen in the table list, in a window of its own.
    Private Sub OpenPagedDataView()
        Dim f As New Form With {.Text = Bar_CongCu_21.Caption, .Size = New Size(780, 480)}
        f.Controls.Add(New PagedDataView With {.Dock = DockStyle.Fill})
        f.Show()
    End Sub

    ''' <summary>
    ''' Each list view lists the items of its menus; a disabled item shows grey and opens nothing.
    ''' </summary>
    Private Sub FillLists()
        FillList(ulv_DanhMuc, Bar_dm_chung, Bar_dm_cn, Bar_dm_hh, Bar_dm_cp)
        FillList(ulv_SoKeToan, Bar_Soketoan, BarSubItem7)
        FillList(ulv_SoCongNo, Bar_So_ktcn, So_ktcn_ct, So_kthoadon)
        FillList(ulvSoHangTonKho, Bar_So_ktdm, Bar_So_ktdmkho, Bar_so_ktdmlo)
        FillList(ulv_XuLyCuoiThang, Bar_xlct_01, Bar_xlct_02, Bar_xlct_03, Bar_xlct_04, Bar_xlct_05, Bar_xlct_06)
    End Sub

    Private Sub FillList(ByVal lv As ListView, ByVal ParamArray menus() As BarSubItem)
        For Each m In menus
            For Each l In m.ItemLinks.Where(Function(x) Not TypeOf x.Item Is BarStaticItem)
                lv.Items.Add(New ListViewItem(l.Item.Caption) With {.Tag = l.Item, .ForeColor = If(l.Item.Enabled, SystemColors.WindowText, SystemColors.GrayText)})
            Next
        Next
    End Sub

    Private Sub ListView_ItemActivate(ByVal sender As Object, ByVal e As EventArgs)
        Dim lv = CType(sender, ListView)
        If lv.SelectedItems.Count = 0 Then Return
        Dim item = CType(lv.SelectedItems(0).Tag, BarItem)
        If item.Enabled Then item.PerformClick()
    End Sub

    Private Sub RibbonForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ShowSession()
    End Sub

    ''' <summary>
    ''' A server or database chosen again at a login shows its session once the program is idle.
    ''' </summary>
    Private Sub Application_Idle(ByVal sender As Object, ByVal e As EventArgs)
        If Visible AndAlso (LblTenServer.Text <> ConnectionStrings.ServerName OrElse LblTendata.Text <> ConnectionStrings.DatabaseName) Then ShowSession()
    End Sub

    Private Sub RibbonForm_Disposed(ByVal sender As Object, ByVal e As EventArgs)
        RemoveHandler Application.Idle, AddressOf Application_Idle
    End Sub

    ''' <summary>
    ''' The server and database chosen at the login, the user signed in (else the server's login),
    ''' the company and the working month; the number and date formats kept for the database come into force.
    ''' </summary>
    Friend Sub ShowSession()
        LblTenServer.Text = ConnectionStrings.ServerName
        LblTendata.Text = ConnectionStrings.DatabaseName
        _dmHopDong = Nothing
        LblUserName.Text = MenuForms.UserName()
        LblTenCty.Text = MenuForms.CompanyName()
        LblKy.Text = Format(G.Von_bang_ngay, "MM/yyyy")
        FormatSettingsForm.UseKeptFormats()
    End Sub

    ''' <summary>
    ''' The session's connection (DataSession's shared one).
    ''' </summary>
    Friend ReadOnly Property sqlCon As SqlConnection
        Get
            Return SqlConn
        End Get
    End Property

    ''' <summary>
    ''' The user's name, as the reports use it (their scratch tables are named after it).
    ''' </summary>
    Friend ReadOnly Property Lbl_nguoi_su_dung As DevExpress.XtraEditors.LabelControl
        Get
            Return LblUserName
        End Get
    End Property

    ''' <summary>
    ''' The contracts of the session's database, read once per session.
    ''' </summary>
    Friend ReadOnly Property DT_DMHOP_DONG As DataTable
        Get
            If _dmHopDong Is Nothing Then
                Dim t As New DataTable
                Using da As New SqlDataAdapter("SELECT * FROM Vc_hop_dong ORDER BY SO_HOP_DONG", sqlCon)
                    da.Fill(t)
                End Using
                _dmHopDong = t
            End If
            Return _dmHopDong
        End Get
    End Property

    Private Sub BarLargeButtonItem1_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing the main window ends the program: it closes the other windows, the hidden start
    ''' form among them, whose closing ends the application.
    ''' </summary>
    Private Sub RibbonForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If e.CloseReason <> CloseReason.UserClosing Then Return
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot Me).ToList()
            f.Close()
        Next
    End Sub

    Private Sub Bar_CongCu_MoTeamViewer_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        MenuForms.StartTeamViewer()
    End Sub

    ''' <summary>
    ''' Ends the Excel processes that reports left running.
    ''' </summary>
    Private Sub Bar_CongCu_ThoatExcel_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        For Each xl In Process.GetProcessesByName("EXCEL")
            xl.Kill()
        Next
    End Sub

    ''' <summary>
    ''' Ham_vung: helpers that the report forms call on the main window.
    ''' </summary>
    Friend NotInheritable Class HamVung
        ''' <summary>
        ''' Filters the view to the rows whose code (its first column) is one of the listed codes,
        ''' given as "a,b,c" (spaces and quotes dropped); an empty list clears the filter.
        ''' </summary>
        Public Sub Check_in_TK(ByVal list As String, ByVal view As GridView)
            Dim codes = (list & "").Replace("'", "").Split(","c).Select(Function(x) x.Trim()).Where(Function(x) x <> "").ToList()
            Dim col As GridColumn = view.Columns(0)
            col.FilterInfo = If(codes.Count = 0, New ColumnFilterInfo(""), New ColumnFilterInfo("[" & col.FieldName & "] IN ('" & String.Join("','", codes) & "')"))
        End Sub
    End Class
End Class

''' <summary>
''' Finding and opening the program's forms by name, for the main window and the other menus: a
''' menu entry (bar item, navigation link, explorer item) stands for a form or for an item of the
''' main window's menu.
''' </summary>
Friend Module MenuForms
    Private ReadOnly Targets As New Dictionary(Of Object, Object)

    ''' <summary>
    ''' The form type of that name when it is in the build: compiled, with its InitializeComponent.
    ''' </summary>
    Function Find(ByVal name As String) As Type
        Dim t = If(name.Contains(","), Type.GetType(name, False), GetType(MenuForms).Assembly.GetType("App." & name, False))
        If t Is Nothing OrElse Not GetType(Form).IsAssignableFrom(t) Then Return Nothing
        If t.GetMethod("InitializeComponent", BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic) Is Nothing Then Return Nothing
        Return t
    End Function

    ''' <summary>
    ''' Shows the form: one of App's through its default instance (My.Forms), another as a new one.
    ''' </summary>
    Function Open(ByVal t As Type) As Form
        Dim p = GetType(My.MyProject.MyForms).GetProperty(t.Name)
        Dim f = CType(If(p IsNot Nothing AndAlso p.PropertyType Is t, p.GetValue(My.Forms, Nothing), Activator.CreateInstance(t)), Form)
        f.Show()
        f.BringToFront()
        f.Activate()
        Return f
    End Function

    ''' <summary>
    ''' Lets the item open the named form; the item is enabled only when the form is in the build.
    ''' </summary>
    Function Wire(ByVal item As BarItem, ByVal formName As String) As Boolean
        Dim t = Find(formName)
        item.Enabled = t IsNot Nothing
        If t IsNot Nothing Then Targets(item) = t
        Return item.Enabled
    End Function

    ''' <summary>
    ''' A navigation link that does what the main window's item does: its caption, enabled as it is.
    ''' </summary>
    Sub Mirror(ByVal link As DevExpress.XtraNavBar.NavBarItem, ByVal item As BarItem)
        link.Caption = item.Caption
        link.Enabled = item.Enabled
        Targets(link) = item
    End Sub

    ''' <summary>
    ''' One group per menu of the main window, listing its enabled items (submenus flattened).
    ''' </summary>
    Sub FillExplorer(ByVal bar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar, ByVal ParamArray menus() As BarSubItem)
        bar.Groups.Clear()
        For Each m In menus
            Dim items = Leaves(m).Where(Function(i) i.Enabled AndAlso Not TypeOf i Is BarStaticItem).ToList()
            If items.Count = 0 Then Continue For
            Dim g = bar.Groups.Add(m.Caption, m.Caption)
            For Each i In items
                Targets(g.Items.Add(i.Caption, i.Caption)) = i
            Next
        Next
    End Sub

    Private Function Leaves(ByVal m As BarCustomContainerItem) As IEnumerable(Of BarItem)
        Return m.ItemLinks.SelectMany(Function(l) If(TypeOf l.Item Is BarCustomContainerItem, Leaves(CType(l.Item, BarCustomContainerItem)), {l.Item}))
    End Function

    ''' <summary>
    ''' Unfolds the group of the chosen stage and folds the others.
    ''' </summary>
    Sub ShowStage(ByVal nav As DevExpress.XtraNavBar.NavBarControl, ByVal stage As Integer)
        For i = 0 To nav.Groups.Count - 1
            nav.Groups(i).Expanded = i = stage
        Next
    End Sub

    ''' <summary>
    ''' Opens what the entry stands for.
    ''' </summary>
    Sub Run(ByVal entry As Object)
        Dim target As Object = Nothing
        If Not Targets.TryGetValue(entry, target) Then Return
        If TypeOf target Is Type Then Open(CType(target, Type)) Else CType(target, BarItem).PerformClick()
    End Sub

    ''' <summary>
    ''' The first value of a query on the session's database (values as @p0, @p1...); Nothing
    ''' where it is null or fails.
    ''' </summary>
    Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Try
            Using cmd As New SqlCommand(sql, SqlConn)
                For i = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                Dim v = cmd.ExecuteScalar()
                Return If(IsDBNull(v), Nothing, v)
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The user signed in, else the server's login of the session.
    ''' </summary>
    Function UserName() As String
        Return If(giaidieu.Ten_Nhan_Vien <> "", giaidieu.Ten_Nhan_Vien, CStr(Scalar("SELECT SUSER_SNAME()")))
    End Function

    ''' <summary>
    ''' The company's name (HT_CongTy), else the unit chosen at the login.
    ''' </summary>
    Function CompanyName() As String
        Return If(CStr(Scalar("SELECT TenDVCS FROM HT_CongTy")), G.Dvsd)
    End Function

    ''' <summary>
    ''' Starts the font converter (ConvertDB.exe, beside App) as a program of its own, so that its Exit ends only it.
    ''' </summary>
    Sub StartConvertDB()
        Process.Start(New ProcessStartInfo("mono", "ConvertDB.exe") With {.WorkingDirectory = IO.Path.GetDirectoryName(GetType(MenuForms).Assembly.Location), .UseShellExecute = False})
    End Sub

    ''' <summary>
    ''' Starts the remote-support program where this machine has it, else says it is missing.
    ''' </summary>
    Sub StartTeamViewer()
        Dim dirs = (Environment.GetEnvironmentVariable("PATH") & "").Split(IO.Path.PathSeparator).ToList()
        dirs.AddRange({Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\TeamViewer", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) & "\TeamViewer", "/opt/teamviewer/tv_bin/script"})
        For Each d In dirs.Where(Function(x) x <> "")
            For Each exe In {"teamviewer", "TeamViewer.exe"}
                If IO.File.Exists(IO.Path.Combine(d, exe)) Then Process.Start(IO.Path.Combine(d, exe)) : Return
            Next
        Next
        MsgBox("Máy này chưa cài chương trình hỗ trợ từ xa TeamViewer.", MsgBoxStyle.Exclamation)
    End Sub
End Module

Namespace My
    Partial Friend Module MyProject
        Partial Friend Class MyForms
            ''' <summary>
            ''' SMenu (read by MonthlySalesReportForm) names the main window.
            ''' </summary>
            Public ReadOnly Property SMenu As RibbonForm
                Get
                    Return RibbonForm
                End Get
            End Property
        End Class
    End Module
End Namespace
