Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonthSelectionForm2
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

    Friend WithEvents InButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CaptionLabelFour As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        CaptionLabelFour = New LabelControl()
        MonthLabel = New LabelControl()
        MonthCombo = New ComboBoxEdit()
        InButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        CaptionLabelFour.Location = New Point(12, 10)
        CaptionLabelFour.Text = "CHỌN THÁNG IN"
        CaptionLabelFour.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        MonthLabel.Location = New Point(12, 44)
        MonthLabel.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(100, 41, 80, 21)
        MonthCombo.DropDownStyle = ComboBoxStyle.DropDownList
        InButton.Bounds = New Rectangle(106, 76, 88, 26)
        InButton.Text = "In"
        ExitButton.Bounds = New Rectangle(200, 76, 88, 26)
        ExitButton.Text = "Thoát"
        AcceptButton = InButton
        ClientSize = New Size(300, 114)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Chọn tháng"
        Controls.AddRange(New Control() {CaptionLabelFour, MonthLabel, MonthCombo, InButton, ExitButton})
        Name = "MonthSelectionForm2"
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
