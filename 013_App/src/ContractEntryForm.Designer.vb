<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContractEntryForm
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
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_Them As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtSoHopdong As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_SoHopdong As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_NgayHopDong As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNgayHopDong As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtNgayDaoHan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_NgayDaoHan As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMadtpn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_Madtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMatk As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_Matk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTendtpn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_Tendtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNoidung As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_Noidung As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_Giatri_Vnd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_GiaTri_Usd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtGiaTri_Usd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtGiatri_Vnd As DevExpress.XtraEditors.TextEdit
End Class
