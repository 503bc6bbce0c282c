<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DebtBalanceForm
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
    Friend WithEvents GroupDetail As DevExpress.XtraEditors.GroupControl
    Friend WithEvents UsdDebtLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UsdDebtEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PartnerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CheckGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents CheckGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PartnerLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PartnerLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PartnerNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UsdCreditLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_UsdDuCo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txt_Tentk As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VndCreditLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VndCreditEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VndDebtLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VndDebtEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HideUsdCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AddPartnerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
End Class
