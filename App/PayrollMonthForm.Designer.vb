Imports DevExpress.XtraEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PayrollMonthForm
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
        Label6 = New UltraLabel() : GroupBox3 = New UltraGroupBox() : Label2 = New UltraLabel() : MonthCombo = New UltraComboEditor()
        YearLabel = New UltraLabel() : YearCombo = New UltraComboEditor() : Label3 = New UltraLabel() : PayrollTypeCombo = New UltraComboEditor()
        UltraLabel1 = New UltraLabel() : PrintDateEditor = New UltraDateTimeEditor() : ProgressBar = New UltraProgressBar()
        OkButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        Label6.Bounds = New Rectangle(12, 10, 360, 22) : Label6.Text = "BẢNG LƯƠNG THÁNG" : Label6.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupBox3.Bounds = New Rectangle(12, 36, 360, 120) : GroupBox3.Text = "Điều kiện"
        Label2.Bounds = New Rectangle(12, 24, 70, 20) : Label2.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(90, 22, 60, 20)
        YearLabel.Bounds = New Rectangle(170, 24, 50, 20) : YearLabel.Text = "Năm"
        YearCombo.Bounds = New Rectangle(220, 22, 80, 20)
        Label3.Bounds = New Rectangle(12, 54, 70, 20) : Label3.Text = "Loại lương"
        PayrollTypeCombo.Bounds = New Rectangle(90, 52, 210, 20)
        UltraLabel1.Bounds = New Rectangle(12, 84, 70, 20) : UltraLabel1.Text = "Ngày in"
        PrintDateEditor.Bounds = New Rectangle(90, 82, 110, 20)
        GroupBox3.Controls.AddRange(New Control() {Label2, MonthCombo, YearLabel, YearCombo, Label3, PayrollTypeCombo, UltraLabel1, PrintDateEditor})
        ProgressBar.Bounds = New Rectangle(12, 164, 360, 14)
        OkButton.Bounds = New Rectangle(200, 186, 80, 26) : OkButton.Text = "Đồng ý"
        ExitButton.Bounds = New Rectangle(292, 186, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(384, 224)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Bảng lương tháng"
        Controls.AddRange(New Control() {Label6, GroupBox3, ProgressBar, OkButton, ExitButton})
        Name = "PayrollMonthForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents Label6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents PrintDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents YearCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents YearLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PayrollTypeCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label3 As Infragistics.Win.Misc.UltraLabel
End Class
