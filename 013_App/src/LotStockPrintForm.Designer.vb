<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Partial Class LotStockPrintForm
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
    Friend WithEvents _lbl_ngay_in As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_ngay_in As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_den_ngay As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_tu_ngay As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_thang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptMau_In As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_In As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents _lbl_Matk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_Matk As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Matk_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _lbl_Madtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_Madm As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents _txt_Madm_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptInHangLoat As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Cmd_XemTongHop As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Grid_Ktdmlo_TongHop As DevExpress.XtraGrid.GridControl
    Friend WithEvents Grid_Ktdmlo_TongHop_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Grid_ktdmlo_ChiTiet As DevExpress.XtraGrid.GridControl
    Friend WithEvents Grid_Ktdmlo_ChiTiet_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _lbl_lo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_lo As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents _txt_Malo_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _lbl_Makho As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_Makho As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents _txt_Makho_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CmdListHH As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdListLo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdListKho As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _txt_LoaiTien As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _lbl_LoaiTien As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckAllLo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckAllMadm As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckAllMaKho As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _lbl_DonviF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_TentkF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_MatkF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_TentkF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_MatkF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_HansudungF12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_HansudungF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_Ngaylof12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_SoloF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_Ngaylof12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_SoloF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_TenkhoF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_MakhoF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_TenkhoF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_MakhoF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_VndTon_CkF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_VndTon_CkF12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_Ton_CkF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_Ton_CkF12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _txt_DonviF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_TendmF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_MadmF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_TendmF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_MadmF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_VndXuat_tF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_VndXuat_tF12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_Xuat_TF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_Xuat_TF12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_VndNhap_tF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_VndNhap_tF12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_Nhap_tF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_Nhap_tF12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_VndTon_tF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_VndTon_tF12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_Ton_tF12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_Ton_tF12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmdAnTTchung As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupTTchung As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _chb_NoInMaKoPs As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chb_CoInHanDung As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _chb_ExToExcel As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _chb_ChiInSoLuong As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _txt_dsMadmIn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Chb_ThayDiengiaiBTenkh As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Chb_KoNgatTrangKhiInNhieu As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Chb_AllMadmTo1Sheet As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Chb_CoXuLyDgLo As DevExpress.XtraEditors.CheckEdit
End Class
