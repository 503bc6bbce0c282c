Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllocationProcessForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        LabelControl1 = New LabelControl() : MonthLabel = New LabelControl() : LabelControl5 = New LabelControl()
        ProgressBar = New ProgressBarControl() : ProcessButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10)
        LabelControl1.Text = "PHÂN BỔ CHI PHÍ TỰ ĐỘNG"
        LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        MonthLabel.Location = New Point(12, 40)
        LabelControl5.Location = New Point(12, 64)
        LabelControl5.Text = "621 theo đối tượng; 622, 627 phân bổ theo 621"
        ProgressBar.Bounds = New Rectangle(12, 88, 360, 14)
        ProcessButton.Bounds = New Rectangle(202, 110, 80, 26)
        ProcessButton.Text = "Thực hiện"
        ExitButton.Bounds = New Rectangle(292, 110, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(384, 146)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Phân bổ chi phí tự động"
        Controls.AddRange(New Control() {LabelControl1, MonthLabel, LabelControl5, ProgressBar, ProcessButton, ExitButton})
        Name = "AllocationProcessForm2"
        ResumeLayout(False)
    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
End Class
