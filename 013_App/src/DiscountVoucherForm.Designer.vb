Imports DevExpress.XtraEditors


Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiscountVoucherForm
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

    Friend WithEvents _txt_TKNO As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CboTKNO_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _lblMadtgt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_TKCO As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CboTKCO_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Txt_TienHang As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTTVND As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_PTCK As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lblPTCK As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_TienChietKhau As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_TS_GTGT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_TongTienThue As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_TongThanhToan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _opt_TinhChietKhau As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupDienGiaiCK As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _txt_DiengiaiCK As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _txt_CoDienGiai As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_TienHangSau As DevExpress.XtraEditors.TextEdit
End Class
