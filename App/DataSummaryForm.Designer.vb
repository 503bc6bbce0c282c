Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataSummaryForm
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        LabelControl1 = New LabelControl() : TxtThang = New LabelControl() : LabelControl2 = New LabelControl() : TxtGiaidoan = New LabelControl()
        LabelControl4 = New LabelControl() : TxtTk155 = New LabelControl() : LabelControl5 = New LabelControl() : CmdTongHopSoLieu = New SimpleButton()
        CmdXlDdTudong = New SimpleButton() : CmdTinhDdck = New SimpleButton() : ProgressBar = New ProgressBarControl() : GridNhapDd = New GridControl()
        GridNhapDdView = New GridView()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 14)
        LabelControl1.Text = "Tháng"
        TxtThang.Location = New Point(60, 14)
        LabelControl2.Location = New Point(110, 14)
        LabelControl2.Text = "Giai đoạn"
        TxtGiaidoan.Location = New Point(170, 14)
        LabelControl4.Location = New Point(240, 14)
        LabelControl4.Text = "TK thành phẩm"
        TxtTk155.Location = New Point(330, 14)
        LabelControl5.Location = New Point(400, 14)
        LabelControl5.Text = "Dở dang cuối kỳ nhập vào lưới (Delete: xóa dòng)"
        CmdTongHopSoLieu.Bounds = New Rectangle(12, 38, 150, 26)
        CmdTongHopSoLieu.Text = "Tổng hợp số liệu"
        CmdXlDdTudong.Bounds = New Rectangle(170, 38, 170, 26)
        CmdXlDdTudong.Text = "Xử lý dở dang tự động"
        CmdTinhDdck.Bounds = New Rectangle(348, 38, 150, 26)
        CmdTinhDdck.Text = "Tính dở dang cuối kỳ"
        ProgressBar.Bounds = New Rectangle(506, 44, 262, 14)
        GridNhapDd.Bounds = New Rectangle(0, 72, 780, 368)
        GridNhapDd.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        GridNhapDd.MainView = GridNhapDdView
        ClientSize = New Size(780, 440)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Dở dang cuối kỳ"
        Controls.AddRange(New Control() {LabelControl1, TxtThang, LabelControl2, TxtGiaidoan, LabelControl4, TxtTk155, LabelControl5, CmdTongHopSoLieu, CmdXlDdTudong, CmdTinhDdck, ProgressBar, GridNhapDd})
        Name = "DataSummaryForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents GridNhapDd As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridNhapDdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents CmdTongHopSoLieu As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmdXlDdTudong As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtThang As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtGiaidoan As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmdTinhDdck As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TxtTk155 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
End Class
