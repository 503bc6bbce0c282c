<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DebtEntryForm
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

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MadtpnLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmdNextDt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TargetLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Cbo_Madtgt_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TargetNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MatkLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StageLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents StageLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DebtLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DdDnNlEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmdThemDTPN As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DebtGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DebtGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DdDnTongEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DdDnSxcEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DdDnNcEdit As DevExpress.XtraEditors.TextEdit
End Class
