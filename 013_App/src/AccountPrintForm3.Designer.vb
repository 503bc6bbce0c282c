<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountPrintForm3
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
    Friend WithEvents TxtNgayIn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblNgayCt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDenNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblListDatabase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtThang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TxtTuNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptLoaiTien As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptNgonNgu As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptMauIn As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LblMatk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMatk As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMatkView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblMadtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtManhom As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtManhomView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmdChonTkIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblDstkIn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDsTaiKhoanIn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptInCatkCon As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptIntatcatkcn As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CmdListTk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptIndongCongButru As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtManhom1 As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtManhom1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OptIntheoDstk As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptXuLyButruKh As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMaTiepThi As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMaTiepThiView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMadtpn As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMadtpnView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TxtNhomMadtpn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptTruCkVaoPsNo As DevExpress.XtraEditors.CheckEdit
End Class
