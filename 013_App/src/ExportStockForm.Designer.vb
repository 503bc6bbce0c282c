<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportStockForm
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

    Friend WithEvents ExportTotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalExportText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ItemCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemNameExportLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BatchGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents BatchGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StockGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StockBalanceText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StockBalanceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SelectedTotalText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SelectedTotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnselectedQtyText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UnselectedQtyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UnitPriceText As DevExpress.XtraEditors.TextEdit
End Class
