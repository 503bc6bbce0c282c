Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintTemplateForm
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
        Label1 = New LabelControl() : MonthComboBox = New ComboBoxEdit() : Label4 = New LabelControl() : GroupControl1 = New GroupControl()
        TemplateRadioGroup = New RadioGroup() : ProgressBar = New ProgressBarControl() : PrintButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        Label1.Location = New Point(12, 16)
        Label1.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(60, 13, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Label4.Location = New Point(140, 16)
        GroupControl1.Bounds = New Rectangle(12, 42, 380, 70)
        GroupControl1.Text = "Mẫu Excel"
        GroupControl1.Controls.Add(TemplateRadioGroup)
        TemplateRadioGroup.Bounds = New Rectangle(8, 20, 360, 44)
        TemplateRadioGroup.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Bảng kê hoá đơn bán hàng"), New RadioGroupItem(1, "Doanh thu theo mặt hàng")})
        TemplateRadioGroup.SelectedIndex = 0
        ProgressBar.Bounds = New Rectangle(12, 120, 380, 14)
        PrintButton.Bounds = New Rectangle(222, 142, 80, 26)
        PrintButton.Text = "In"
        ExitButton.Bounds = New Rectangle(312, 142, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(404, 180)
        StartPosition = FormStartPosition.CenterScreen
        Text = "In doanh thu theo mẫu Excel"
        Controls.AddRange(New Control() {Label1, MonthComboBox, Label4, GroupControl1, ProgressBar, PrintButton, ExitButton})
        Name = "PrintTemplateForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TemplateRadioGroup As DevExpress.XtraEditors.RadioGroup
End Class
