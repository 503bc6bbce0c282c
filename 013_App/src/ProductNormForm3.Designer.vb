<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductNormForm3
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

    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NormGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents NormGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MaterialCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_dvt_thanhpham As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaterialUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductNormTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaterialLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cmd_next_nl As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cbo_ten_thanhpham As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MaterialNameTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProductCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ProductCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MaterialCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MaterialCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProductGroup As DevExpress.XtraEditors.GroupControl
End Class
