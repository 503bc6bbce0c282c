<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContractGroupForm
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

    Friend WithEvents FormTitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents InfoGroupControl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Price5Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label627 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Price4Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label623 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Price3Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label622 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Price2Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label621 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpeningLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Price1Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExpiryDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GroupCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ItemCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ItemCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GroupGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CopyGroupButton As DevExpress.XtraEditors.SimpleButton
End Class
