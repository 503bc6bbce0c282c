<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class StockReportForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'XtraForm overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DateRangeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DateRangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OutputOptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TemplateRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_In As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeEdit As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Matk_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PartnerCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WarehouseEdit As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents WarehouseView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ListWarehouseAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SubtotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SubtotalGroupEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CurrencyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CurrencyTypeEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ToCharsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToCharCountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromCharsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTuSoKyTu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Mahh As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SymbolLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SymbolEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CheckAllAccountsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChooseAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountListEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemGroupLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemGroupEdit As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents WarehouseListEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChooseWarehouseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CheckAllWarehousesCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintByAccountsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintByWarehousesCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintUnit2Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintWarehouseNameCheck As DevExpress.XtraEditors.CheckEdit
End Class
