<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoucherSummaryForm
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

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblTuNgay As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTuNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtSoctTongHop As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CboThang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblThang As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblSoctTonghop As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblLctgTonghop As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblDenNgay As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDenNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdXemChiTiet As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdListTongHop As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListChungTu As DevExpress.XtraGrid.GridControl
    Friend WithEvents ListChungTuView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ListDoanhThu As DevExpress.XtraGrid.GridControl
    Friend WithEvents ListDoanhThuView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdView As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdCtuCuoi As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdCtuDau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdCtuSau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdCtuTruoc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdNhapps As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdMoBravalia As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CboLctgTh As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CboLctgThView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CmdQuayLai As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TxtVndTongTien As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtVndChietkhau As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtVndTienHang As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblUsdChietkhau As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNgayHd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblNgayHdChitiet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSoHd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSoHdChitiet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTenkh As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblTenkhChitiet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDiengiai As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDiengiaiChitiet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNgayctChitiet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblNgayctChitiet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSoctChiTiet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSoctChitiet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtLctgChitiet As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblLctgChitiet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblVndTongTien As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblVndTienThue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblVndTienHang As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblUsdTongTien As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblUsdTienThue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblUsdTienHang As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSrHd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSrHd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtVndTienThue As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTsGtgt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtPtCk As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtUsdTongTien As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtUsdTienThue As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtUsdChietkhau As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtUsdTienHang As DevExpress.XtraEditors.TextEdit

End Class
