<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DebtMatchForm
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
    Friend WithEvents UsdDebtNoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UsdDebtNoEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PartnerCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextDetailButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DetailGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PartnerCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PartnerCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PartnerNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UsdCreditCoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_UsdDuCo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txt_Tentk As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VendorCreditCoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VendorCreditCoEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VendorDebtNoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VendorDebtNoEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HideUsdCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DocumentCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DocumentCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents DocumentCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DocumentNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddDocumentButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddPartnerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListButton As DevExpress.XtraEditors.SimpleButton
End Class
