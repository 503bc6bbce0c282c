<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllocationProcessForm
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

    Friend WithEvents TargetGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RuleGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AllocationMode621 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents Caption2Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AllocationMode627 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents AllocationMode622 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Opt_Xoa_Madtgt As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ModeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MergeByAccountCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents QuantityRatioCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Opt_XuLyLTNhieuThang As DevExpress.XtraEditors.CheckEdit
End Class
