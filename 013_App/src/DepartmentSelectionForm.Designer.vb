<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DepartmentSelectionForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PeriodLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents YearCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents DepartmentLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SelectionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SelectAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PayrollTypeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents SourceGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents SourceGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdOK As DevExpress.XtraEditors.SimpleButton
End Class
