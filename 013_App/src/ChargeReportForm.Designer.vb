<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChargeReportForm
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

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_chon_mau_in As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CboThang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_ngay_in_so As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_Matk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_Matk As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMatk_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents _txt_dstk_chiphi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_Madmco As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents _txt_Madmco_view As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _lbl_Maytcp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_Maytcp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents _txt_Maytcp_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CheckEdit_Madmco As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Maytcp As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Matk As DevExpress.XtraEditors.CheckEdit
End Class
