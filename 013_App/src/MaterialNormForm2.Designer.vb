<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MaterialNormForm2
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
    Friend WithEvents ResultGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ResultGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ViewOptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ViewModeRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FinishedUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaterialUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NormPerProductEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Caption4Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Caption3Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ViewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_List_from_bravalia As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProductNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MaterialNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProductCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ProductCodeLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MaterialCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MaterialCodeLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrintAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents StageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Caption5Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Caption9Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Caption8Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Caption6Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtLuongNhap As DevExpress.XtraEditors.TextEdit
End Class
