Imports DevExpress.XtraEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PayrollRangeForm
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
        Label6 = New UltraLabel() : GroupBox3 = New UltraGroupBox() : StartMonthLabel = New UltraLabel() : StartMonthCombo = New UltraComboEditor()
        EndMonthLabel = New UltraLabel() : EndMonthCombo = New UltraComboEditor() : YearLabel = New UltraLabel() : Cbo_Nam = New UltraComboEditor()
        Label3 = New UltraLabel() : PayrollTypeCombo = New UltraComboEditor() : Label2 = New UltraLabel() : cboThang = New UltraComboEditor()
        Label1 = New UltraLabel() : PrintDateEditor = New UltraDateTimeEditor() : GroupControl1 = New GroupControl() : FileTypeGroup = New RadioGroup()
        GroupControl2 = New GroupControl() : PrintOptionGroup = New RadioGroup() : Prg = New UltraProgressBar()
        OkButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        Label6.Bounds = New Rectangle(12, 10, 400, 22) : Label6.Text = "BẢNG LƯƠNG THEO KHOẢNG THÁNG" : Label6.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupBox3.Bounds = New Rectangle(12, 36, 400, 120) : GroupBox3.Text = "Điều kiện"
        StartMonthLabel.Bounds = New Rectangle(12, 24, 60, 20) : StartMonthLabel.Text = "Từ tháng"
        StartMonthCombo.Bounds = New Rectangle(80, 22, 60, 20)
        EndMonthLabel.Bounds = New Rectangle(150, 24, 60, 20) : EndMonthLabel.Text = "Đến tháng"
        EndMonthCombo.Bounds = New Rectangle(215, 22, 60, 20)
        YearLabel.Bounds = New Rectangle(285, 24, 35, 20) : YearLabel.Text = "Năm"
        Cbo_Nam.Bounds = New Rectangle(320, 22, 70, 20)
        Label3.Bounds = New Rectangle(12, 54, 60, 20) : Label3.Text = "Loại lương"
        PayrollTypeCombo.Bounds = New Rectangle(80, 52, 195, 20)
        Label2.Bounds = New Rectangle(12, 84, 60, 20) : Label2.Text = "Tháng in"
        cboThang.Bounds = New Rectangle(80, 82, 60, 20)
        Label1.Bounds = New Rectangle(150, 84, 60, 20) : Label1.Text = "Ngày in"
        PrintDateEditor.Bounds = New Rectangle(215, 82, 110, 20)
        GroupBox3.Controls.AddRange(New Control() {StartMonthLabel, StartMonthCombo, EndMonthLabel, EndMonthCombo, YearLabel, Cbo_Nam, Label3, PayrollTypeCombo, Label2, cboThang, Label1, PrintDateEditor})
        GroupControl1.Bounds = New Rectangle(12, 160, 196, 76) : GroupControl1.Text = "Tệp"
        FileTypeGroup.Bounds = New Rectangle(6, 24, 184, 46)
        FileTypeGroup.Properties.Items.AddRange(New Controls.RadioGroupItem() {New Controls.RadioGroupItem(0, "Excel 97-2003")})
        GroupControl1.Controls.Add(FileTypeGroup)
        GroupControl2.Bounds = New Rectangle(216, 160, 196, 76) : GroupControl2.Text = "Kiểu in"
        PrintOptionGroup.Bounds = New Rectangle(6, 24, 184, 46)
        PrintOptionGroup.Properties.Items.AddRange(New Controls.RadioGroupItem() {New Controls.RadioGroupItem(0, "Chi tiết theo tháng"), New Controls.RadioGroupItem(1, "Tổng hợp theo nhân viên")})
        GroupControl2.Controls.Add(PrintOptionGroup)
        Prg.Bounds = New Rectangle(12, 244, 400, 14)
        OkButton.Bounds = New Rectangle(240, 266, 80, 26) : OkButton.Text = "Đồng ý"
        ExitButton.Bounds = New Rectangle(332, 266, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(424, 304)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Bảng lương theo khoảng tháng"
        Controls.AddRange(New Control() {Label6, GroupBox3, GroupControl1, GroupControl2, Prg, OkButton, ExitButton})
        Name = "PayrollRangeForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents Label6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FileTypeGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Prg As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents EndMonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents StartMonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents EndMonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents StartMonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents PrintDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents Label1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cboThang As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintOptionGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Cbo_Nam As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents YearLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PayrollTypeCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label3 As Infragistics.Win.Misc.UltraLabel
End Class
