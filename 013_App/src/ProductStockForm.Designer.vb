<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductStockForm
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

    Friend WithEvents ItemGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ShortcutLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StockEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TpnCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Madm As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StockGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents StockGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CategoryLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Madm_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TpnLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TpnLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CategoryNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_tendtpn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VendorStockEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExportPriceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExportPriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddItemButton As DevExpress.XtraEditors.SimpleButton
End Class
