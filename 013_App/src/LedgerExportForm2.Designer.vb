<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LedgerExportForm2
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

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BalanceGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents BalanceGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CashInRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents BranchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LotLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents LotLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txtMa_ct_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ContractNoLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ContractNoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DocNoLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents DocNoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DocNoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DebtCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents DebtCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DebtCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RowLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_tu_ngay As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Txt_MATK As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BudgetCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents BudgetCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CostCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CostCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents ReportBar As DevExpress.XtraBars.Bar
    Friend WithEvents ExportSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents OpenDeclarationItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenCteItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1_Mo_cth As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenFunItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenReportXItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1_Mo_Xls As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ChooseColumnsItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ThirdBar As DevExpress.XtraBars.Bar
    Friend WithEvents DockTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LargeButtonItem As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents DockingController As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents ContractKindLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ContractGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ThirdTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ThirdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
End Class
