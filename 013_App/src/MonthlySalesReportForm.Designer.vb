<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonthlySalesReportForm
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

    Friend WithEvents FromDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents MonthEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ToDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FromDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ToDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents PrintDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents PrintDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PeriodGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents OptionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TemplateOptionSet As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents CustomerCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ContractNumberLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ListAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RevenueListLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ContractNumberLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ContractNumberView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CustomerLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CustomerView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RevenueListEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents VoucherLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents VoucherView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents VoucherLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PrintAllVouchersCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllContractsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllCustomersCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllRegionsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllOutletsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllProductGroupsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProductGroupLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ProductGroupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProductGroupLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RegionLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents RegionView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RegionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OutletLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents OutletView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OutletLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PrintAllDistributorsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DistributorLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents DistributorView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DistributorLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PrintAllSalesStaffCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SalesStaffLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents SalesStaffView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SalesStaffLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents SortLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SortEditor As DevExpress.XtraEditors.TextEdit
End Class
