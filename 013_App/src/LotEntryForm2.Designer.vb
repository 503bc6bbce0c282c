<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LotEntryForm2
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

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ShortcutLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StockOnHandEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProductCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Madm As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ItemGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ItemCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Madm_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProductLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ProductLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ItemNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_tendtpn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VendorStockEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExportPriceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExportPriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExpiryDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StockLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LotDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LotLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Lo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddItemButton As DevExpress.XtraEditors.SimpleButton
End Class
