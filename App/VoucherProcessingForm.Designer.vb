Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoucherProcessingForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        UltraLabel1 = New UltraLabel() : CboThang = New ComboBox() : TxtTuNgay = New UltraDateTimeEditor() : TxtDenNgay = New UltraDateTimeEditor() : UltraGroupBox2 = New UltraGroupBox()
        LblLoaictuPnk = New UltraLabel() : TxtLoaictuPnk = New Infragistics.Win.UltraWinGrid.UltraCombo() : UltraLabel8 = New UltraLabel() : TxtMadtpncoPnk = New Infragistics.Win.UltraWinGrid.UltraCombo()
        GroupBox3 = New GroupBox() : UltraLabel3 = New UltraLabel() : OptMadtpnco = New UltraOptionSet() : GroupBox2 = New GroupBox() : UltraLabel5 = New UltraLabel() : OptCachPhanBo = New UltraOptionSet()
        GroupBox1 = New GroupBox() : UltraLabel2 = New UltraLabel() : OptLoaiChungTu = New UltraOptionSet() : UltraGroupBox3 = New UltraGroupBox() : UltraLabel4 = New UltraLabel() : TxtNgayChungTuPB = New UltraDateTimeEditor()
        UltraLabel6 = New UltraLabel() : TxtTTVND = New UltraNumericEditor() : UltraLabel7 = New UltraLabel() : TxtTkno = New UltraTextEditor() : UltraLabel9 = New UltraLabel() : TxtTkco = New UltraTextEditor()
        UltraLabel10 = New UltraLabel() : TxtMadtpnNo = New UltraTextEditor() : UltraLabel11 = New UltraLabel() : TxtMadtpnCo = New UltraTextEditor() : CmdXuLy = New UltraButton() : CmdThoat = New UltraButton()
        SuspendLayout()
        UltraLabel1.Bounds = New Rectangle(12, 12, 60, 20) : UltraLabel1.Text = "Tháng" : CboThang.Bounds = New Rectangle(72, 10, 50, 21) : CboThang.DropDownStyle = ComboBoxStyle.DropDownList
        TxtTuNgay.Bounds = New Rectangle(132, 10, 100, 20) : TxtDenNgay.Bounds = New Rectangle(240, 10, 100, 20)
        UltraGroupBox2.Bounds = New Rectangle(12, 38, 500, 56) : UltraGroupBox2.Text = "Phiếu nhập được phân bổ"
        LblLoaictuPnk.Bounds = New Rectangle(10, 24, 60, 20) : LblLoaictuPnk.Text = "Loại CT" : TxtLoaictuPnk.Bounds = New Rectangle(70, 22, 80, 21)
        UltraLabel8.Bounds = New Rectangle(160, 24, 90, 20) : UltraLabel8.Text = "Nhà cung cấp" : TxtMadtpncoPnk.Bounds = New Rectangle(250, 22, 120, 21)
        UltraGroupBox2.Controls.AddRange(New Control() {LblLoaictuPnk, TxtLoaictuPnk, UltraLabel8, TxtMadtpncoPnk})
        GroupBox3.Bounds = New Rectangle(12, 98, 164, 76) : GroupBox3.Text = "Nhà cung cấp" : UltraLabel3.Bounds = New Rectangle(6, 16, 150, 16) : OptMadtpnco.Bounds = New Rectangle(6, 34, 150, 36)
        OptMadtpnco.Items.AddRange(New Infragistics.Win.ValueListItem() {New Infragistics.Win.ValueListItem(0, "Mọi nhà cung cấp"), New Infragistics.Win.ValueListItem(1, "Nhà cung cấp chọn")})
        GroupBox3.Controls.AddRange(New Control() {UltraLabel3, OptMadtpnco})
        GroupBox2.Bounds = New Rectangle(180, 98, 164, 76) : GroupBox2.Text = "Cách phân bổ" : UltraLabel5.Bounds = New Rectangle(6, 16, 150, 16) : OptCachPhanBo.Bounds = New Rectangle(6, 34, 150, 36)
        OptCachPhanBo.Items.AddRange(New Infragistics.Win.ValueListItem() {New Infragistics.Win.ValueListItem(0, "Theo giá trị"), New Infragistics.Win.ValueListItem(1, "Theo số lượng")})
        GroupBox2.Controls.AddRange(New Control() {UltraLabel5, OptCachPhanBo})
        GroupBox1.Bounds = New Rectangle(348, 98, 164, 76) : GroupBox1.Text = "Số chứng từ" : UltraLabel2.Bounds = New Rectangle(6, 16, 150, 16) : OptLoaiChungTu.Bounds = New Rectangle(6, 34, 150, 36)
        OptLoaiChungTu.Items.AddRange(New Infragistics.Win.ValueListItem() {New Infragistics.Win.ValueListItem(0, "Một chứng từ"), New Infragistics.Win.ValueListItem(1, "Theo từng phiếu nhập")})
        GroupBox1.Controls.AddRange(New Control() {UltraLabel2, OptLoaiChungTu})
        UltraGroupBox3.Bounds = New Rectangle(12, 178, 500, 106) : UltraGroupBox3.Text = "Chi phí phân bổ"
        UltraLabel4.Bounds = New Rectangle(10, 24, 80, 20) : UltraLabel4.Text = "Ngày CT" : TxtNgayChungTuPB.Bounds = New Rectangle(90, 22, 100, 20)
        UltraLabel6.Bounds = New Rectangle(250, 24, 80, 20) : UltraLabel6.Text = "Số tiền" : TxtTTVND.Bounds = New Rectangle(330, 22, 150, 20)
        UltraLabel7.Bounds = New Rectangle(10, 50, 80, 20) : UltraLabel7.Text = "TK nợ" : TxtTkno.Bounds = New Rectangle(90, 48, 100, 20)
        UltraLabel9.Bounds = New Rectangle(250, 50, 80, 20) : UltraLabel9.Text = "TK có" : TxtTkco.Bounds = New Rectangle(330, 48, 100, 20)
        UltraLabel10.Bounds = New Rectangle(10, 76, 80, 20) : UltraLabel10.Text = "Đối tượng nợ" : TxtMadtpnNo.Bounds = New Rectangle(90, 74, 100, 20)
        UltraLabel11.Bounds = New Rectangle(250, 76, 80, 20) : UltraLabel11.Text = "Đối tượng có" : TxtMadtpnCo.Bounds = New Rectangle(330, 74, 100, 20)
        UltraGroupBox3.Controls.AddRange(New Control() {UltraLabel4, TxtNgayChungTuPB, UltraLabel6, TxtTTVND, UltraLabel7, TxtTkno, UltraLabel9, TxtTkco, UltraLabel10, TxtMadtpnNo, UltraLabel11, TxtMadtpnCo})
        CmdXuLy.Bounds = New Rectangle(342, 292, 80, 26) : CmdXuLy.Text = "Phân bổ"
        CmdThoat.Bounds = New Rectangle(432, 292, 80, 26) : CmdThoat.Text = "Thoát"
        ClientSize = New Size(524, 328)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Phân bổ chứng từ"
        Controls.AddRange(New Control() {UltraLabel1, CboThang, TxtTuNgay, TxtDenNgay, UltraGroupBox2, GroupBox3, GroupBox2, GroupBox1, UltraGroupBox3, CmdXuLy, CmdThoat})
        Name = "VoucherProcessingForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TxtTTVND As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtMadtpnCo As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtMadtpnNo As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTkco As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTkno As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtNgayChungTuPB As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TxtMadtpncoPnk As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents OptMadtpnco As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OptLoaiChungTu As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtDenNgay As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents TxtLoaictuPnk As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents LblLoaictuPnk As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTuNgay As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents CboThang As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents OptCachPhanBo As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CmdThoat As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CmdXuLy As Infragistics.Win.Misc.UltraButton
End Class
