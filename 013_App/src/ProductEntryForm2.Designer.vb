<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductEntryForm2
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

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductDetailGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ProductDetailView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CaptionLabelEight As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AmountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PriceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProductNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ContractLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProductLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ProductLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CustomerNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractNumberEdit As DevExpress.XtraEditors.TextEdit
End Class
