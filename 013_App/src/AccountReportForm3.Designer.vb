<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountReportForm3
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

    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_Mau_In As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Madm As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Madm_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Opt_Intheo_dstk As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cmd_List_TK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Matk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Matk As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Matk_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lbl_Madtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_MaNhom As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_MaNhom_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_In As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Opt_IntatCatkHH As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lbl_dstk_in As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cmd_Chon_tk_In As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_dsTaiKhoan_In As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_ngay_in As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_NgayCT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_thang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_loai_tien As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txt_Model As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Grp_ChonCatKyTu As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDenSoKyTu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTuSoKyTu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNhomMa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_KyHieu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_InChuyenKho As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Opt_ToTal_Nhom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Opt_ToTal_MadmMe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Opt_ToTal_Matk As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Opt_InSoLuong As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_InExcelReport As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Madtpn As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Madtpn_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Opt_TinhLaiGiaTri As DevExpress.XtraEditors.CheckEdit
End Class
