<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class WarrantyEntryForm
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

    Friend WithEvents GroupHeader As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ShortcutLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EntryDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReceiptCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CatalogCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextItemButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents WarrantyGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents WarrantyGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CatalogCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CatalogCodeLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BranchCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents BranchCodeLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CatalogNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BranchNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpeningStockEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExportPriceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExportDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WarrantyExpiryEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaleDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InvoiceNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddItemCodeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImeiEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CustomerCodeLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CustomerNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AddFormLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WarrantyContentMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Label8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NoteEdit As DevExpress.XtraEditors.TextEdit
End Class
