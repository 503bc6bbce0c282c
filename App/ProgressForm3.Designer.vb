Imports DevExpress.XtraEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProgressForm3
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

    Friend WithEvents HeaderLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DetailLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents MonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents StageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New LabelControl()
        HeaderLabel = New UltraLabel()
        MonthCombo = New UltraComboEditor()
        DetailLabel = New UltraLabel()
        StageLabel = New LabelControl()
        ProgressBar = New UltraProgressBar()
        OkButton = New UltraButton()
        ExitButton = New UltraButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "XỬ LÝ THEO THÁNG"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        HeaderLabel.Bounds = New Rectangle(12, 44, 80, 20)
        HeaderLabel.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(100, 41, 80, 21)
        MonthCombo.DropDownStyle = ComboBoxStyle.DropDownList
        DetailLabel.Bounds = New Rectangle(12, 70, 316, 20)
        StageLabel.Location = New Point(12, 94)
        ProgressBar.Bounds = New Rectangle(12, 114, 316, 18)
        OkButton.Bounds = New Rectangle(146, 142, 88, 26)
        OkButton.Text = "Thực hiện"
        ExitButton.Bounds = New Rectangle(240, 142, 88, 26)
        ExitButton.Text = "Thoát"
        AcceptButton = OkButton
        ClientSize = New Size(340, 180)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Xử lý theo tháng"
        Controls.AddRange(New Control() {TitleLabel, HeaderLabel, MonthCombo, DetailLabel, StageLabel, ProgressBar, OkButton, ExitButton})
        Name = "ProgressForm3"
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
