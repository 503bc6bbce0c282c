Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SourceSelectionForm3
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
    Friend WithEvents InfoGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents NameCombo As UltraWinEditors.UltraComboEditor
    Friend WithEvents CaptionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MonthCombo As UltraWinEditors.UltraComboEditor
    Friend WithEvents PeriodLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupControl1 As GroupControl
    Friend WithEvents SelectAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SourceGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents SourceGridView As GridView
    Friend WithEvents ExitButton As SimpleButton
    Friend WithEvents OkButton As SimpleButton
    Friend WithEvents PayrollTypeCombo As UltraCombo
    Friend WithEvents UltraLabel2 As UltraLabel
End Class
