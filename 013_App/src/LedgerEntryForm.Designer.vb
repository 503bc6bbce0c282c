<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LedgerEntryForm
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

    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents UsdDuNoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UsdDuNoText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MadtpnLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextDtButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KtcpGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents KtcpGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MaytcpLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MaytcpGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TenytcpText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UsdDuCoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_UsdDuCo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MatkLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MatkLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MatkGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txt_Tentk As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VndDuCoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VndDuCoText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VndDuNoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VndDuNoText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CheckAnUsd As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MaCtLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaCtLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MaCtGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TenctText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CreateCtButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CreateYtcpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListRefreshButton As DevExpress.XtraEditors.SimpleButton
End Class
