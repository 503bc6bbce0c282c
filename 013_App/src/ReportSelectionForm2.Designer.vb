<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportSelectionForm2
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
    Friend WithEvents ReportGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BalanceSheetCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents IncomeStatementCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CashFlowDirectCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CashFlowIndirectCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckKTTK As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DataVolumeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NotesCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UpdateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents AccountingRegimeLabel As DevExpress.XtraEditors.LabelControl
End Class
