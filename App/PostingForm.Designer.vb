Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PostingForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        LabelControl1 = New LabelControl() : GroupControl2 = New GroupControl() : txt_thang = New ComboBoxEdit() : LabelControl4 = New LabelControl()
        LabelControl2 = New LabelControl() : txt_tkno = New TextEdit() : Cmd_HachToan = New SimpleButton() : Cmd_Thoat = New SimpleButton() : Prg = New ProgressBarControl()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10) : LabelControl1.Text = "HẠCH TOÁN KHẤU HAO TÀI SẢN CỐ ĐỊNH" : LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupControl2.Bounds = New Rectangle(12, 36, 360, 84) : GroupControl2.Text = "Khấu hao tháng"
        VcRow(GroupControl2, 10, 24, LabelControl4, 90, "Tháng", txt_thang, 60, Nothing)
        VcRow(GroupControl2, 10, 50, LabelControl2, 90, "TK nợ (chi phí)", txt_tkno, 80, Nothing)
        txt_thang.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Prg.Bounds = New Rectangle(12, 128, 360, 14)
        Cmd_HachToan.Bounds = New Rectangle(182, 150, 90, 26) : Cmd_HachToan.Text = "Hạch toán"
        Cmd_Thoat.Bounds = New Rectangle(282, 150, 90, 26) : Cmd_Thoat.Text = "Thoát"
        ClientSize = New Size(384, 188)
        Controls.AddRange(New Control() {LabelControl1, GroupControl2, Prg, Cmd_HachToan, Cmd_Thoat})
        StartPosition = FormStartPosition.CenterScreen
        Text = "Hạch toán khấu hao"
        Name = "PostingForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txt_thang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_tkno As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cmd_HachToan As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
End Class
