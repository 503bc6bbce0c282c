<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MaterialNormForm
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
    Friend WithEvents NormGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents NormGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents InputModeGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents NormPerUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NormUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaterialUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NormPerUnitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MaterialCodeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ProductCodeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaterialNameLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents MaterialCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductNameLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ProductCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextMaterialButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
End Class
