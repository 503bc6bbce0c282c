<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintReportForm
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
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtThang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TxtTuNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptLoaiTien As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptNgonNgu As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptMauIn As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LblMatk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMatk As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMatkView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblMadtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMadtpn As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMadtpnView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblMaCt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMaCt As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMaCtView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptKieuMotNhieu As DevExpress.XtraEditors.RadioGroup
End Class
