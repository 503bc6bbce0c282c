Imports Infragistics.Win
Imports DevExpress.XtraEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class ReportPrintForm13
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
        Label1 = New UltraLabel()
        GroupBox4 = New UltraGroupBox()
        MonthTypeOptions = New UltraOptionSet()
        GroupBox2 = New UltraGroupBox()
        Label6 = New UltraLabel()
        MonthCombo = New UltraComboEditor()
        FromMonthLabel = New UltraLabel()
        FromMonthCombo = New UltraComboEditor()
        ToMonthLabel = New UltraLabel()
        ToMonthCombo = New UltraComboEditor()
        Label4 = New UltraLabel()
        PrintDateEditor = New UltraDateTimeEditor()
        Label2 = New UltraLabel()
        AccountCombo = New UltraCombo()
        Label12 = New UltraLabel()
        AssetAccountCombo = New UltraCombo()
        Label3 = New UltraLabel()
        GroupCodeCombo = New UltraCombo()
        Label5 = New UltraLabel()
        GroupCodeCombo1 = New UltraCombo()
        GroupBox1 = New UltraGroupBox()
        TemplateOptions = New UltraOptionSet()
        GroupBox3 = New UltraGroupBox()
        NextMonthCheck = New UltraCheckEditor()
        ProgressBar = New ProgressBarControl()
        PrintButton = New UltraButton()
        ExitButton = New UltraButton()
        SuspendLayout()
        Label1.Bounds = New Rectangle(12, 8, 400, 24)
        Label1.Text = "CÔNG NỢ THEO THÁNG"
        Label1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupBox4.Bounds = New Rectangle(12, 36, 536, 52)
        GroupBox4.Text = "Kiểu"
        GroupBox4.Controls.AddRange(New Control() {MonthTypeOptions})
        MonthTypeOptions.Bounds = New Rectangle(8, 20, 400, 26)
        MonthTypeOptions.Items.AddRange(New ValueListItem() {New ValueListItem(0, "Một tháng"), New ValueListItem(1, "Nhiều tháng")})
        GroupBox2.Bounds = New Rectangle(12, 94, 536, 84)
        GroupBox2.Text = "Tháng"
        GroupBox2.Controls.AddRange(New Control() {Label6, MonthCombo, FromMonthLabel, FromMonthCombo, ToMonthLabel, ToMonthCombo, Label4, PrintDateEditor})
        Label6.Bounds = New Rectangle(10, 26, 60, 20)
        Label6.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(80, 24, 60, 20)
        MonthCombo.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        FromMonthLabel.Bounds = New Rectangle(165, 26, 60, 20)
        FromMonthLabel.Text = "Từ tháng"
        FromMonthCombo.Bounds = New Rectangle(230, 24, 60, 20)
        FromMonthCombo.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        ToMonthLabel.Bounds = New Rectangle(310, 26, 60, 20)
        ToMonthLabel.Text = "Đến tháng"
        ToMonthCombo.Bounds = New Rectangle(375, 24, 60, 20)
        ToMonthCombo.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Label4.Bounds = New Rectangle(10, 54, 60, 20)
        Label4.Text = "Ngày in"
        PrintDateEditor.Bounds = New Rectangle(80, 52, 110, 20)
        Label2.Bounds = New Rectangle(22, 190, 80, 20)
        Label2.Text = "Tài khoản"
        AccountCombo.Bounds = New Rectangle(110, 188, 150, 20)
        Label12.Bounds = New Rectangle(280, 190, 80, 20)
        Label12.Text = "TK đối ứng"
        AssetAccountCombo.Bounds = New Rectangle(370, 188, 150, 20)
        Label3.Bounds = New Rectangle(22, 218, 80, 20)
        Label3.Text = "Nhóm"
        GroupCodeCombo.Bounds = New Rectangle(110, 216, 150, 20)
        Label5.Bounds = New Rectangle(280, 218, 80, 20)
        Label5.Text = "Nhóm chính"
        GroupCodeCombo1.Bounds = New Rectangle(370, 216, 150, 20)
        GroupBox1.Bounds = New Rectangle(12, 250, 536, 52)
        GroupBox1.Text = "Mẫu in"
        GroupBox1.Controls.AddRange(New Control() {TemplateOptions})
        TemplateOptions.Bounds = New Rectangle(8, 20, 500, 26)
        TemplateOptions.Items.AddRange(New ValueListItem() {New ValueListItem(0, "Số dư cuối tháng"), New ValueListItem(1, "Phát sinh trong tháng")})
        GroupBox3.Bounds = New Rectangle(12, 308, 536, 52)
        GroupBox3.Text = "Tuỳ chọn"
        GroupBox3.Controls.AddRange(New Control() {NextMonthCheck})
        NextMonthCheck.Bounds = New Rectangle(10, 22, 300, 20)
        NextMonthCheck.Text = "Gồm cả tháng sau"
        ProgressBar.Bounds = New Rectangle(12, 370, 536, 14)
        PrintButton.Bounds = New Rectangle(378, 400, 80, 26)
        PrintButton.Text = "In"
        ExitButton.Bounds = New Rectangle(468, 400, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(560, 470)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Công nợ theo tháng"
        Controls.AddRange(New Control() {Label1, GroupBox4, GroupBox2, Label2, AccountCombo, Label12, AssetAccountCombo, Label3, GroupCodeCombo, Label5, GroupCodeCombo1, GroupBox1, GroupBox3, ProgressBar, PrintButton, ExitButton})
        Name = "ReportPrintForm13"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PrintButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TemplateOptions As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents PrintDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents Label4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents MonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ToMonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents FromMonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ToMonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FromMonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents MonthTypeOptions As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents Label5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupCodeCombo1 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents AccountCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Label12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents AssetAccountCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents NextMonthCheck As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
