<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountPrintForm8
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

    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StockCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ListButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MaterialLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaterialLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MaterialLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PartnerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PartnerLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PartnerLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AllAccountsCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StockLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChooseAccountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountListText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrintDateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CharacterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CharacterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToCharText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToCharLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromCharText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromCharLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCodeText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SymbolText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents OutputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintStyleRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents QuantityGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TotalQuantityCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ShowNotesCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents QuantityCheckBox As DevExpress.XtraEditors.CheckEdit
End Class
