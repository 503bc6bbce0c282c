<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalesReportForm3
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
    Friend WithEvents MonthComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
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
    Friend WithEvents ContractLabel As Infragistics.Win.Misc.UltraLabel
    Friend Shadows WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RevenueListLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ContractLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ContractLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CustomerLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CustomerLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RevenueListCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents DocumentLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents DocumentLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DocumentLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PrintAllDocumentsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllContractsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllCustomersCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllSalespeopleCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllRegionsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllOutletsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllGoodsGroupsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GoodsGroupLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GoodsGroupLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GoodsGroupLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SalespersonLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents SalespersonLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SalespersonLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RegionLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents RegionLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RegionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OutletLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents OutletLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OutletLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PrintInfoGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PrintSalespersonCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintRegionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintOutletCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintProjectCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintContractCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintGoodsGroupCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintCustomerCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllDistributorsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DistributorLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents DistributorLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DistributorLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PrintLoCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
End Class
