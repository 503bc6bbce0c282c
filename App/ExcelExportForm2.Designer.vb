Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExcelExportForm2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Label6 = New UltraLabel() : GroupBox3 = New UltraGroupBox() : Label4 = New UltraLabel() : YearComboBox = New UltraComboEditor()
        Label1 = New UltraLabel() : MonthComboBox = New UltraComboEditor() : OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        FileTypeGroup = New DevExpress.XtraEditors.RadioGroup() : ProgressBar = New UltraProgressBar()
        OkButton = New DevExpress.XtraEditors.SimpleButton() : Cmd_Thoat = New DevExpress.XtraEditors.SimpleButton()
        SuspendLayout()
        Label6.Bounds = New Rectangle(12, 8, 380, 24)
        Label6.Text = "DOANH THU THEO NĂM RA EXCEL"
        Label6.Font = New Font("Tahoma", 11!, FontStyle.Bold)
        GroupBox3.Bounds = New Rectangle(12, 36, 380, 52)
        GroupBox3.Text = "Thời gian"
        GroupBox3.Controls.AddRange(New Control() {Label4, YearComboBox, Label1, MonthComboBox})
        Label4.Bounds = New Rectangle(10, 23, 40, 20)
        Label4.Text = "Năm"
        YearComboBox.Bounds = New Rectangle(55, 20, 70, 21)
        Label1.Bounds = New Rectangle(150, 23, 70, 20)
        Label1.Text = "Đến tháng"
        MonthComboBox.Bounds = New Rectangle(225, 20, 55, 21)
        OptionsGroup.Bounds = New Rectangle(12, 94, 380, 50)
        OptionsGroup.Text = "Dòng theo"
        OptionsGroup.Controls.Add(FileTypeGroup)
        FileTypeGroup.Bounds = New Rectangle(8, 20, 360, 24)
        FileTypeGroup.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Mặt hàng"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Khách hàng")})
        ProgressBar.Bounds = New Rectangle(12, 152, 380, 14)
        OkButton.Bounds = New Rectangle(222, 174, 80, 26)
        OkButton.Text = "Xuất Excel"
        Cmd_Thoat.Bounds = New Rectangle(312, 174, 80, 26)
        Cmd_Thoat.Text = "Thoát"
        ClientSize = New Size(404, 210)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Doanh thu theo năm"
        Controls.AddRange(New Control() {Label6, GroupBox3, OptionsGroup, ProgressBar, OkButton, Cmd_Thoat})
        Name = "ExcelExportForm2"
        ResumeLayout(False)
    End Sub

    Friend WithEvents Label6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents YearComboBox As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MonthComboBox As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FileTypeGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
End Class
