<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ket_Chuyen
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
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_ngay_in As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_NgayCT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_thang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptLoaiTien As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptNgonNgu As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptMau_In As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_In As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Opt_ToHTKK As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents opt_InLuyKe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents Opt_InPSNamTruoc As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Opt_CapNhatVaoNamSau As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptInTatCT As DevExpress.XtraEditors.CheckEdit
End Class
