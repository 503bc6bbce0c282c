<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExcelExportForm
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

    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TemplateRadioGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CategoryLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CboMatp_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OriginalCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OriginalUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OriginalNameTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CboMatp_Goc As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents OriginalCategoryView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ChargeCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StageComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents StageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MergeCheckBox As DevExpress.XtraEditors.CheckEdit
End Class
