Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoucherReportForm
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
        Label4 = New UltraLabel() : GroupBox1 = New UltraGroupBox() : Label6 = New UltraLabel() : YearComboBox = New UltraComboEditor()
        Label3 = New UltraLabel() : MonthComboBox = New UltraComboEditor() : UltraLabel2 = New UltraLabel() : ToDateEditor = New UltraDateTimeEditor()
        Label1 = New UltraLabel() : TxtSoCT = New UltraTextEditor() : OptionSet = New UltraOptionSet() : ProgressBar = New UltraProgressBar()
        OkButton = New DevExpress.XtraEditors.SimpleButton() : ExitButton = New DevExpress.XtraEditors.SimpleButton()
        SuspendLayout()
        Label4.Bounds = New Rectangle(12, 8, 420, 24)
        Label4.Text = "DOANH THU THEO SỐ CHỨNG TỪ"
        Label4.Font = New Font("Tahoma", 11!, FontStyle.Bold)
        GroupBox1.Bounds = New Rectangle(12, 36, 420, 80)
        GroupBox1.Text = "Thời gian, chứng từ"
        GroupBox1.Controls.AddRange(New Control() {Label6, YearComboBox, Label3, MonthComboBox, UltraLabel2, ToDateEditor, Label1, TxtSoCT})
        Label6.Bounds = New Rectangle(10, 23, 35, 20)
        Label6.Text = "Năm"
        YearComboBox.Bounds = New Rectangle(50, 20, 65, 21)
        Label3.Bounds = New Rectangle(125, 23, 40, 20)
        Label3.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(170, 20, 50, 21)
        UltraLabel2.Bounds = New Rectangle(235, 23, 60, 20)
        UltraLabel2.Text = "Đến ngày"
        ToDateEditor.Bounds = New Rectangle(300, 20, 105, 21)
        Label1.Bounds = New Rectangle(10, 51, 80, 20)
        Label1.Text = "Số chứng từ"
        TxtSoCT.Bounds = New Rectangle(95, 48, 120, 21)
        OptionSet.Bounds = New Rectangle(12, 122, 420, 26)
        OptionSet.Items.Add(0, "VNĐ") : OptionSet.Items.Add(1, "Ngoại tệ")
        ProgressBar.Bounds = New Rectangle(12, 154, 420, 14)
        OkButton.Bounds = New Rectangle(262, 176, 80, 26)
        OkButton.Text = "In"
        ExitButton.Bounds = New Rectangle(352, 176, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(444, 212)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Doanh thu theo số chứng từ"
        Controls.AddRange(New Control() {Label4, GroupBox1, OptionSet, ProgressBar, OkButton, ExitButton})
        Name = "VoucherReportForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents Label4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OptionSet As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents GroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ToDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents MonthComboBox As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents YearComboBox As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtSoCT As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
