<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductQuantityForm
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
    Friend WithEvents ProductGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ProductGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AmountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PriceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProductNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TargetNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TargetCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TargetCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProductCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ProductCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CustomerNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PhaseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CustomerCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ContractNumberLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ContractNumberView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
