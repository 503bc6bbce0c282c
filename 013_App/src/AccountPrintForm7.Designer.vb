<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountPrintForm7
    Inherits DevExpress.XtraEditors.XtraForm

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

    Friend WithEvents PrintOptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelEight As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelOne As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupFive As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintStyleRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_In As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Matk_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GroupCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupEight As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PickAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountListEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SpecialCharsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CharFilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelSix As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstCharCountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelSeven As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SymbolEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LastCharCountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrintQuantityCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupItemGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelFive As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelTen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Group1Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelThirteen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Group4Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTwelve As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Group3Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelEleven As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Group2Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Group5Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AllAccountsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Opt_InTheoNhom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AllGroupCodesCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AllGroupsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelFifteen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CurrencyCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ModelCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ExportCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UseReportCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ByAccountListCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents FirstTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SecondTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SummaryGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents SummaryGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ThirdTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Cmd_XemTongHop As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TitleDmfLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelThree As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelSeventeen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelEighteen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExportUnitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelNineteen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExportOutEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTwenty As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ImportUnitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTwentyOne As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ImportEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTwentyTwo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StockUnitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTwentyThree As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StockEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DetailGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DetailGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelTwentyFive As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_VndTon_Ck As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelTwentySix As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StockDiscountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ItemCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txt_Madmf12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AllStockCheck As DevExpress.XtraEditors.CheckEdit
End Class
