<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintReportForm2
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
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNgayIn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblNgayCt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDenNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtThang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TxtTuNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptMauIn As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_In As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LblMatk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMatk As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Matk_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblMadtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMadtpn As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMadtpnView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblDsdtIn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDsDtpnIn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptLoaiTien As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTenLoaiTien As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptInNhieu As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OPtExport_Excel As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TxtBtGopBravalia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblDdIn1N As DevExpress.XtraEditors.LabelControl
End Class
