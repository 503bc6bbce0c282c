<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductNormForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NormPerUnitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProductCodeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ProductLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProductNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NormGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents NormGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
End Class
