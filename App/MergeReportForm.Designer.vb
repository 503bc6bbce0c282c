Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MergeReportForm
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
        Label4 = New UltraLabel() : GroupBox1 = New UltraGroupBox() : Label6 = New UltraLabel() : MonthComboBox = New UltraComboEditor() : Label3 = New UltraLabel()
        YearComboBox = New UltraComboEditor() : Label2 = New UltraLabel() : TxtDenNgay = New UltraDateTimeEditor() : GroupBox2 = New UltraGroupBox()
        MergeOptions = New UltraOptionSet() : Opt_HTLuongThucNhan = New UltraCheckEditor() : ProgressBar = New UltraProgressBar() : OkButton = New UltraButton() : ExitButton = New UltraButton()
        SuspendLayout()
        Label4.Bounds = New Rectangle(12, 8, 440, 24)
        Label4.Text = "BÁO CÁO TỔNG HỢP"
        Label4.Font = New Font("Tahoma", 11!, FontStyle.Bold)
        GroupBox1.Bounds = New Rectangle(12, 36, 440, 52)
        GroupBox1.Text = "Đến ngày"
        GroupBox1.Controls.AddRange(New Control() {Label6, MonthComboBox, Label3, YearComboBox, Label2, TxtDenNgay})
        Label6.Bounds = New Rectangle(10, 23, 40, 20)
        Label6.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(55, 20, 50, 21)
        Label3.Bounds = New Rectangle(120, 23, 35, 20)
        Label3.Text = "Năm"
        YearComboBox.Bounds = New Rectangle(160, 20, 70, 21)
        Label2.Bounds = New Rectangle(245, 23, 60, 20)
        Label2.Text = "Đến ngày"
        TxtDenNgay.Bounds = New Rectangle(310, 20, 110, 21)
        GroupBox2.Bounds = New Rectangle(12, 94, 440, 76)
        GroupBox2.Text = "Gộp"
        GroupBox2.Controls.AddRange(New Control() {MergeOptions, Opt_HTLuongThucNhan})
        MergeOptions.Bounds = New Rectangle(10, 18, 420, 26)
        MergeOptions.Items.Add(0, "Gộp về tài khoản cấp 1") : MergeOptions.Items.Add(1, "Chi tiết tài khoản")
        Opt_HTLuongThucNhan.Bounds = New Rectangle(10, 48, 420, 20)
        Opt_HTLuongThucNhan.Text = "Lương theo thực nhận (334 trừ các khoản trích 338)"
        ProgressBar.Bounds = New Rectangle(12, 178, 440, 14)
        OkButton.Bounds = New Rectangle(282, 200, 80, 26)
        OkButton.Text = "Đồng ý"
        ExitButton.Bounds = New Rectangle(372, 200, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(464, 238)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Báo cáo tổng hợp"
        Controls.AddRange(New Control() {Label4, GroupBox1, GroupBox2, ProgressBar, OkButton, ExitButton})
        Name = "MergeReportForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar

    Friend WithEvents Label4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MergeOptions As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TxtDenNgay As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents MonthComboBox As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents YearComboBox As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Opt_HTLuongThucNhan As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
