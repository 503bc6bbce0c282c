<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MaterialQuantityForm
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

    Friend WithEvents IngredientGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents IngredientGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaterialUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaterialQuantityBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextMaterialButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MaterialNameBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MaterialCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MaterialCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AccountLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListMaterialButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StageComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
End Class
