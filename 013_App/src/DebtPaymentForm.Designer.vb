<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DebtPaymentForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblUsdDuNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UsdDuNoEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MadtpnLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextDtButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents InvoiceGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents InvoiceGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PaymentCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PaymentCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PaymentNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblUsdDuCo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_UsdDuCo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblMatk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txt_Tentk As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblVndDuCo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VndDuCoEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblVndDuNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VndDuNoEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UsdAccountCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblSoHd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblNgayHd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NgayHdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSrHd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SrHdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SoHdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblNgayDaoHan As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NgayDaoHanEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmdListFres As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddDtpnButton As DevExpress.XtraEditors.SimpleButton
End Class
