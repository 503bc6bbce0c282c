<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductUnitForm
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
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ShortcutListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ParentUnitCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChildUnitCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_dinhmuc_1_sp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChildCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ParentCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UnitGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents Grid_ktdmcum_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrecisionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DecimalPlacesEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ParentCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Cbo_Madm_me_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ChildCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ChildCodeLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ParentNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChildNameEdit As DevExpress.XtraEditors.TextEdit
End Class
