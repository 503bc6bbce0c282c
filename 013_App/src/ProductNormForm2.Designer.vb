<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductNormForm2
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
    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NormQuantityBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProductCodeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ProductLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProductNameBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NormGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents NormGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NormLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductGroup As DevExpress.XtraEditors.GroupControl
End Class
