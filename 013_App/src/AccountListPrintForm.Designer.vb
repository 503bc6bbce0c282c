<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class AccountListPrintForm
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

    Friend WithEvents PrintGroupBox As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TransferPrintCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupTotalCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UnitPrintCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AccountTotalCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents QuantityPrintCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ToSymbolEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToSymbolLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromSymbolEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SymbolRangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListAccountsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCodeFilterEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SymbolEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SymbolCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SymbolPrintCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SymbolFilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SymbolFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountBalancePrintCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChoosePrintAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GroupCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GroupCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrintAccountListEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrintStyleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintStyleRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ModelComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateRangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents DateOptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CurrencyComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PrintOptionsGroup As DevExpress.XtraEditors.GroupControl
End Class
