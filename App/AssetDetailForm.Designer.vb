Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AssetDetailForm
    Inherits System.Windows.Forms.Form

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        UltraGroupBox1 = New UltraGroupBox() : TxtTents = New UltraTextEditor() : LblTieuDe = New UltraLabel() : CmdCapnhat = New UltraButton() : UltraLabel2 = New UltraLabel()
        UltraLabel6 = New UltraLabel() : TxtDVT = New UltraTextEditor() : UltraLabel5 = New UltraLabel() : UltraLabel3 = New UltraLabel() : LblSoLuong = New UltraLabel()
        TxtTTVND = New UltraNumericEditor() : TxtDgVnd = New UltraNumericEditor() : TxtLuong = New UltraNumericEditor() : lblTyGia = New UltraLabel()
        TxtTyGia = New UltraNumericEditor() : LblTTUSD = New UltraLabel() : LblDgUsd = New UltraLabel() : txtTTUSD = New UltraNumericEditor()
        TxtDgUsd = New UltraNumericEditor() : TxtMatsCuoi = New UltraTextEditor() : TxtMaTS = New UltraCombo() : TxtMatsMe = New UltraCombo() : LblMatsMe = New UltraLabel()
        TxtTentsMe = New UltraTextEditor() : TxtMatsMeCuoi = New UltraTextEditor() : GridDMCPCPB = New UltraGrid() : LblTents = New UltraLabel() : LblMats = New UltraLabel()
        LblMatsMax = New UltraLabel() : TxtLoaiTien = New UltraComboEditor() : LblLoaiTien = New UltraLabel() : UltraTabControl1 = New UltraTabControl()
        UltraTabSharedControlsPage1 = New UltraTabSharedControlsPage() : UltraTabPageControl1 = New UltraTabPageControl() : LblTenct = New UltraLabel()
        LblTendtpnCo = New UltraLabel() : LblTenytcpNo = New UltraLabel() : LblTendtpnNo = New UltraLabel() : TxtMaCt = New UltraCombo() : TxtMaytcpNo = New UltraCombo()
        TxtMadtpnCo = New UltraCombo() : TxtMadtpnNo = New UltraCombo() : TxtDTSD = New UltraTextEditor() : TxtTKCP = New UltraCombo() : TxtTKTS = New UltraCombo()
        TxtUsdGtclDauNam = New UltraNumericEditor() : TxtUsdLkkhDauNam = New UltraNumericEditor() : TxtUsdKH1Thang = New UltraNumericEditor()
        TxtUsdNguyengia = New UltraNumericEditor() : TxtCoKh = New UltraComboEditor() : TxtNgayTrich = New UltraDateTimeEditor() : TxtNgayMua = New UltraDateTimeEditor()
        TxtVndGtclDauNam = New UltraNumericEditor() : TxtVndLkkhDauNam = New UltraNumericEditor() : TxtVndKH1Thang = New UltraNumericEditor()
        TxtThoiGianKH = New UltraNumericEditor() : LblCoKhauHao = New UltraLabel() : TxtVndNguyengia = New UltraNumericEditor() : UltraTabPageControl2 = New UltraTabPageControl()
        LblMaNhom = New Label() : TxtTenNhom = New UltraTextEditor() : LblQuyCach = New Label() : TxtQuyCach = New UltraTextEditor() : LblModel = New Label()
        TxtModel = New UltraTextEditor() : LblNamSanXuat = New Label() : TxtNamSanXuat = New UltraTextEditor() : lblNuocSanXuat = New Label()
        TxtNuocSanXuat = New UltraTextEditor() : LblKyHieu = New Label() : TxtKyHieu = New UltraTextEditor() : TxtMaNhom = New UltraCombo() : LblUsd = New UltraLabel()
        UltraLabel20 = New UltraLabel() : UltraLabel19 = New UltraLabel() : UltraLabel18 = New UltraLabel() : UltraLabel17 = New UltraLabel() : UltraLabel16 = New UltraLabel()
        UltraLabel15 = New UltraLabel() : UltraLabel13 = New UltraLabel() : UltraLabel12 = New UltraLabel() : UltraLabel11 = New UltraLabel() : UltraLabel10 = New UltraLabel()
        UltraLabel9 = New UltraLabel() : UltraLabel8 = New UltraLabel() : UltraLabel7 = New UltraLabel() : UltraLabel4 = New UltraLabel() : UltraLabel1 = New UltraLabel()
        CmdThoat = New UltraButton() : UltraLabel32 = New UltraLabel() : TxtVndKhT12 = New UltraNumericEditor() : UltraLabel31 = New UltraLabel()
        TxtVndKhT11 = New UltraNumericEditor() : UltraLabel30 = New UltraLabel() : TxtVndKh_T10 = New UltraNumericEditor() : UltraLabel29 = New UltraLabel()
        TxtVndKh_T09 = New UltraNumericEditor() : UltraLabel28 = New UltraLabel() : TxtVndKhT08 = New UltraNumericEditor() : UltraLabel27 = New UltraLabel()
        TxtVndKh_T07 = New UltraNumericEditor() : UltraLabel26 = New UltraLabel() : TxtVndKhT06 = New UltraNumericEditor() : UltraLabel25 = New UltraLabel()
        TxtVndKhT05 = New UltraNumericEditor() : UltraLabel24 = New UltraLabel() : TxtVndKhT04 = New UltraNumericEditor() : UltraLabel23 = New UltraLabel()
        TxtVndKh_T03 = New UltraNumericEditor() : UltraLabel22 = New UltraLabel() : TxtVndKhT02 = New UltraNumericEditor() : UltraLabel21 = New UltraLabel()
        TxtVndKhT01 = New UltraNumericEditor() : CmdAuto = New UltraButton()
        SuspendLayout()
        LblTieuDe.Bounds = New Rectangle(12, 6, 500, 22) : LblTieuDe.Text = "CHI TIẾT TÀI SẢN CỐ ĐỊNH" : LblTieuDe.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        UltraGroupBox1.Bounds = New Rectangle(12, 30, 736, 152) : UltraGroupBox1.Text = "Thông tin chung"
        Dim p As Control = UltraGroupBox1
        VcRow(p, 8, 20, LblMats, 80, "Mã tài sản", TxtMaTS, 110, Nothing, UltraLabel6, 50, "Cấp cuối", TxtMatsCuoi, 30, Nothing, LblMatsMax, 250, Nothing)
        VcRow(p, 8, 46, LblTents, 80, "Tên tài sản", TxtTents, 440, Nothing)
        VcRow(p, 8, 72, LblMatsMe, 80, "Mã TS mẹ", TxtMatsMe, 110, Nothing, TxtMatsMeCuoi, 30, Nothing, TxtTentsMe, 292, Nothing)
        VcRow(p, 8, 98, UltraLabel2, 80, "Đơn vị tính", TxtDVT, 90, Nothing, LblSoLuong, 90, "Số lượng", TxtLuong, 100, Nothing, LblLoaiTien, 75, "Loại tiền", TxtLoaiTien, 70, Nothing, lblTyGia, 85, "Tỷ giá", TxtTyGia, 70, Nothing)
        VcRow(p, 8, 124, UltraLabel3, 80, "Đơn giá VNĐ", TxtDgVnd, 90, Nothing, UltraLabel5, 90, "Thành tiền VNĐ", TxtTTVND, 100, Nothing, LblDgUsd, 75, "Đơn giá USD", TxtDgUsd, 70, Nothing, LblTTUSD, 85, "Thành tiền USD", txtTTUSD, 70, Nothing)
        UltraTabControl1.Bounds = New Rectangle(12, 188, 736, 292)
        UltraTabPageControl1.Text = "Khấu hao" : UltraTabPageControl2.Text = "Thông tin khác"
        p = UltraTabPageControl1
        VcRow(p, 216, 2, LblUsd, 90, "USD")
        VcRow(p, 8, 22, UltraLabel1, 100, "Nguyên giá", TxtVndNguyengia, 100, Nothing, TxtUsdNguyengia, 90, Nothing, UltraLabel4, 80, "Ngày mua", TxtNgayMua, 100, Nothing, UltraLabel7, 80, "Ngày tính KH", TxtNgayTrich, 100, Nothing)
        VcRow(p, 8, 48, UltraLabel9, 100, "Khấu hao 1 tháng", TxtVndKH1Thang, 100, Nothing, TxtUsdKH1Thang, 90, Nothing, UltraLabel8, 80, "Số tháng KH", TxtThoiGianKH, 100, Nothing, LblCoKhauHao, 80, "Khấu hao", TxtCoKh, 100, Nothing)
        VcRow(p, 8, 74, UltraLabel10, 100, "HM luỹ kế đầu kỳ", TxtVndLkkhDauNam, 100, Nothing, TxtUsdLkkhDauNam, 90, Nothing, UltraLabel11, 80, "TK tài sản", TxtTKTS, 100, Nothing, UltraLabel13, 80, "TK chi phí", TxtTKCP, 100, Nothing)
        VcRow(p, 8, 100, UltraLabel12, 100, "Giá trị còn lại", TxtVndGtclDauNam, 100, Nothing, TxtUsdGtclDauNam, 90, Nothing, UltraLabel15, 80, "Bộ phận SD", TxtDTSD, 100, Nothing)
        VcRow(p, 8, 126, UltraLabel16, 100, "Mã chứng từ", TxtMaCt, 100, Nothing, LblTenct, 194, Nothing, UltraLabel17, 80, "Khoản mục nợ", TxtMaytcpNo, 100, Nothing, LblTenytcpNo, 100, Nothing)
        VcRow(p, 8, 152, UltraLabel18, 100, "Đối tượng nợ", TxtMadtpnNo, 100, Nothing, LblTendtpnNo, 194, Nothing, UltraLabel19, 80, "Đối tượng có", TxtMadtpnCo, 100, Nothing, LblTendtpnCo, 100, Nothing)
        VcRow(p, 8, 180, UltraLabel20, 300, "Khấu hao các tháng trong năm")
        VcRow(p, 8, 204, UltraLabel21, 30, "T1", TxtVndKhT01, 80, Nothing, UltraLabel22, 30, "T2", TxtVndKhT02, 80, Nothing, UltraLabel23, 30, "T3", TxtVndKh_T03, 80, Nothing,
              UltraLabel24, 30, "T4", TxtVndKhT04, 80, Nothing, UltraLabel25, 30, "T5", TxtVndKhT05, 80, Nothing, UltraLabel26, 30, "T6", TxtVndKhT06, 80, Nothing)
        VcRow(p, 8, 230, UltraLabel27, 30, "T7", TxtVndKh_T07, 80, Nothing, UltraLabel28, 30, "T8", TxtVndKhT08, 80, Nothing, UltraLabel29, 30, "T9", TxtVndKh_T09, 80, Nothing,
              UltraLabel30, 30, "T10", TxtVndKh_T10, 80, Nothing, UltraLabel31, 30, "T11", TxtVndKhT11, 80, Nothing, UltraLabel32, 30, "T12", TxtVndKhT12, 80, Nothing)
        p = UltraTabPageControl2
        VcRow(p, 8, 10, LblMaNhom, 100, "Mã nhóm", TxtMaNhom, 100, Nothing, TxtTenNhom, 300, Nothing)
        VcRow(p, 8, 36, LblQuyCach, 100, "Quy cách", TxtQuyCach, 404, Nothing)
        VcRow(p, 8, 62, LblModel, 100, "Model", TxtModel, 200, Nothing, LblNamSanXuat, 96, "Năm sản xuất", TxtNamSanXuat, 100, Nothing)
        VcRow(p, 8, 88, lblNuocSanXuat, 100, "Nước sản xuất", TxtNuocSanXuat, 200, Nothing, LblKyHieu, 96, "Ký hiệu", TxtKyHieu, 100, Nothing)
        UltraTabControl1.Controls.AddRange(New Control() {UltraTabSharedControlsPage1, UltraTabPageControl1, UltraTabPageControl2}) ' the pages filled first: the shared page goes under their controls
        GridDMCPCPB.Bounds = New Rectangle(12, 486, 736, 150) : GridDMCPCPB.ReadOnly = True : GridDMCPCPB.AllowUserToAddRows = False : GridDMCPCPB.AllowUserToDeleteRows = False
        CmdAuto.Bounds = New Rectangle(468, 644, 90, 26) : CmdAuto.Text = "Tính khấu hao"
        CmdCapnhat.Bounds = New Rectangle(563, 644, 90, 26) : CmdCapnhat.Text = "Cập nhật"
        CmdThoat.Bounds = New Rectangle(658, 644, 90, 26) : CmdThoat.Text = "Thoát"
        ClientSize = New Size(760, 680)
        Controls.AddRange(New Control() {LblTieuDe, UltraGroupBox1, UltraTabControl1, GridDMCPCPB, CmdAuto, CmdCapnhat, CmdThoat})
        StartPosition = FormStartPosition.CenterScreen
        Text = "Chi tiết tài sản cố định"
        Name = "AssetDetailForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TxtTents As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblTieuDe As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CmdCapnhat As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtDVT As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblSoLuong As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTTVND As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtDgVnd As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtLuong As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblTyGia As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTyGia As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblTTUSD As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblDgUsd As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTTUSD As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtDgUsd As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtMatsCuoi As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtMaTS As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TxtMatsMe As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents LblMatsMe As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTentsMe As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtMatsMeCuoi As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents GridDMCPCPB As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents LblTents As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblMats As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblMatsMax As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtLoaiTien As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblLoaiTien As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents LblTenct As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTendtpnCo As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTenytcpNo As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTendtpnNo As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtMaCt As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TxtMaytcpNo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TxtMadtpnCo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TxtMadtpnNo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TxtDTSD As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTKCP As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TxtTKTS As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TxtUsdGtclDauNam As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtUsdLkkhDauNam As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtUsdKH1Thang As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtUsdNguyengia As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtCoKh As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtNgayTrich As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents TxtNgayMua As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents TxtVndGtclDauNam As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtVndLkkhDauNam As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtVndKH1Thang As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtThoiGianKH As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblCoKhauHao As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtVndNguyengia As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents LblMaNhom As System.Windows.Forms.Label
    Friend WithEvents TxtTenNhom As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblQuyCach As System.Windows.Forms.Label
    Friend WithEvents TxtQuyCach As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblModel As System.Windows.Forms.Label
    Friend WithEvents TxtModel As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblNamSanXuat As System.Windows.Forms.Label
    Friend WithEvents TxtNamSanXuat As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblNuocSanXuat As System.Windows.Forms.Label
    Friend WithEvents TxtNuocSanXuat As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblKyHieu As System.Windows.Forms.Label
    Friend WithEvents TxtKyHieu As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtMaNhom As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents LblUsd As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel20 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel19 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel18 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel16 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel15 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CmdThoat As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel32 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtVndKhT12 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel31 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtVndKhT11 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel30 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtVndKh_T10 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel29 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtVndKh_T09 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel28 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtVndKhT08 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel27 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtVndKh_T07 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel26 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtVndKhT06 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel25 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtVndKhT05 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel24 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtVndKhT04 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel23 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtVndKh_T03 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel22 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtVndKhT02 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel21 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtVndKhT01 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents CmdAuto As Infragistics.Win.Misc.UltraButton
End Class
