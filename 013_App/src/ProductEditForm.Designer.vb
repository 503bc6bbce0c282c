<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductEditForm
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
    Friend WithEvents TxtTaiKhoan As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TxtCoThongTinChiTiet As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtKyHieu As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtDonVi As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmdCapNhat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdAuto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblTentk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMadm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTendm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl32 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVndTon_T As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtNhaSanXuat As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTon_T As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtTkTraLai As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTkGiaVon As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTkChietKhau As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTkDoanhThu As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtDgban As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtDgban1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtTendmMe As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtDgban2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtTenNhom As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtDgban3 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtMaNhom As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtDgban4 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtMadmMe As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtHsqd1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtHsqd2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtNhacungcap As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtHsqd3 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtThueSuat As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtHanSuDung As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents TxtPtChietKhau As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtDonvi3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtDonVi1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtNgaylo As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents TxtDonvi2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtLoNhap As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
