<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BalancePrintForm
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

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_chon_mau_in As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CboThang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_ngay_in_so As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_Ma_Ct As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_MA_CT As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Txt_MA_CT_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents lbl_So_hopdong As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_So_hopdong As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_So_hopdong_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lbl_Matk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Matk As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Matk_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lbl_Madtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Madtpn As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Madtpn_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lbl_Soct_U As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Soct_U As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Soct_U_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Cbo_DsCot_Gop As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cbo_LoaiTien As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_Hide_So_hopdong As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Opt_Hide_Ma_ct As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Cmd_XuLy_Sodu As DevExpress.XtraEditors.SimpleButton
End Class
