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
