Imports DevExpress.XtraEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalaryEntryForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        LabelControl1 = New LabelControl() : UltraLabel1 = New UltraLabel() : txtMadm = New UltraLabel() : UltraLabel4 = New UltraLabel() : _txtTendm = New UltraLabel()
        _lbl_Luong_ctu = New LabelControl() : _txt_Luong = New UltraNumericEditor() : _lbl_DonVi = New UltraLabel()
        UltraLabel3 = New UltraLabel() : _txt_Luong_1 = New UltraNumericEditor() : _lbl_DonVi_1 = New UltraLabel()
        UltraLabel5 = New UltraLabel() : Txt_SuDungDVT = New UltraNumericEditor() : UltraLabel6 = New UltraLabel()
        Lbl_Luong = New LabelControl() : _txt_Luong_2 = New UltraNumericEditor() : lbl_DonVi_2 = New UltraLabel() : UltraLabel2 = New UltraLabel()
        CmdOK = New SimpleButton() : SimpleButton1 = New SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10) : LabelControl1.Text = "NHẬP LƯƠNG THỜI VỤ" : LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        UltraLabel1.Bounds = New Rectangle(12, 40, 90, 20) : UltraLabel1.Text = "Mã nhân viên"
        txtMadm.Bounds = New Rectangle(110, 40, 200, 20)
        UltraLabel4.Bounds = New Rectangle(12, 64, 90, 20) : UltraLabel4.Text = "Họ và tên"
        _txtTendm.Bounds = New Rectangle(110, 64, 200, 20)
        _lbl_Luong_ctu.Location = New Point(12, 94) : _lbl_Luong_ctu.Text = "Đơn giá ngày"
        _txt_Luong.Bounds = New Rectangle(110, 91, 120, 20)
        _lbl_DonVi.Bounds = New Rectangle(236, 94, 74, 20) : _lbl_DonVi.Text = "đồng/ngày"
        UltraLabel3.Bounds = New Rectangle(12, 120, 90, 20) : UltraLabel3.Text = "Số ngày công"
        _txt_Luong_1.Bounds = New Rectangle(110, 118, 120, 20)
        _lbl_DonVi_1.Bounds = New Rectangle(236, 120, 74, 20) : _lbl_DonVi_1.Text = "ngày"
        UltraLabel5.Bounds = New Rectangle(12, 146, 90, 20) : UltraLabel5.Text = "Phụ cấp"
        Txt_SuDungDVT.Bounds = New Rectangle(110, 144, 120, 20)
        UltraLabel6.Bounds = New Rectangle(236, 146, 74, 20) : UltraLabel6.Text = "đồng"
        Lbl_Luong.Location = New Point(12, 174) : Lbl_Luong.Text = "Thành tiền"
        _txt_Luong_2.Bounds = New Rectangle(110, 171, 120, 20) : _txt_Luong_2.ReadOnly = True
        lbl_DonVi_2.Bounds = New Rectangle(236, 174, 74, 20) : lbl_DonVi_2.Text = "đồng"
        UltraLabel2.Bounds = New Rectangle(12, 198, 300, 20)
        CmdOK.Bounds = New Rectangle(140, 224, 80, 26) : CmdOK.Text = "Ghi"
        SimpleButton1.Bounds = New Rectangle(230, 224, 80, 26) : SimpleButton1.Text = "Thoát"
        ClientSize = New Size(324, 262)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Nhập lương thời vụ"
        Controls.AddRange(New Control() {LabelControl1, UltraLabel1, txtMadm, UltraLabel4, _txtTendm, _lbl_Luong_ctu, _txt_Luong, _lbl_DonVi, UltraLabel3, _txt_Luong_1, _lbl_DonVi_1, UltraLabel5, Txt_SuDungDVT, UltraLabel6, Lbl_Luong, _txt_Luong_2, lbl_DonVi_2, UltraLabel2, CmdOK, SimpleButton1})
        Name = "SalaryEntryForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents _lbl_Luong_ctu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Lbl_Luong As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _txt_Luong As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMadm As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents _txtTendm As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents _txt_Luong_1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents _txt_Luong_2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents _lbl_DonVi As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents _lbl_DonVi_1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_DonVi_2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Txt_SuDungDVT As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
