<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RevenueReportForm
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
    Friend WithEvents PrintOptionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TemplateOptionSet As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents CustomerCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ContractLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RevenueLedgerLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ContractLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ContractLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CustomerLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CustomerLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RevenueAccountEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents VoucherLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents VoucherLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents VoucherLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PrintAllVouchersCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllContractsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllCustomersCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllSalesStaffCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllRegionsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllSalesChannelsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllProductGroupsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProductGroupLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ProductGroupLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProductGroupLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SalesStaffLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents SalesStaffLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SalesStaffLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RegionLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents RegionLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RegionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SalesChannelLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents SalesChannelLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SalesChannelLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DebitAccountEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents DebitAccountLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents AccountGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PrintSalesStaffCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintRegionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintSalesChannelCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintProjectCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintContractCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintProductGroupCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintCustomerCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllCustomerGroupsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CustomerGroupLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CustomerGroupLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CustomerGroupLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
End Class
