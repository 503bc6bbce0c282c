<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllocationRateForm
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
    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PercentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RateTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ContractLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cmd_Tiep As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContractNameTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RateGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents RateGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CopyButton As DevExpress.XtraEditors.SimpleButton
End Class
