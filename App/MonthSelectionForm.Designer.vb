Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonthSelectionForm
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

    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents MonthEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New UltraLabel()
        MonthLabel = New UltraLabel()
        MonthEditor = New UltraComboEditor()
        ProgressBar = New UltraProgressBar()
        OkButton = New UltraButton()
        ExitButton = New UltraButton()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 10, 276, 20)
        TitleLabel.Text = "CHỌN THÁNG"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        MonthLabel.Bounds = New Rectangle(12, 44, 80, 20)
        MonthLabel.Text = "Tháng"
        MonthEditor.Bounds = New Rectangle(100, 41, 80, 21)
        MonthEditor.DropDownStyle = ComboBoxStyle.DropDownList
        ProgressBar.Bounds = New Rectangle(12, 74, 276, 18)
        OkButton.Bounds = New Rectangle(106, 102, 88, 26)
        OkButton.Text = "Đồng ý"
        ExitButton.Bounds = New Rectangle(200, 102, 88, 26)
        ExitButton.Text = "Thoát"
        AcceptButton = OkButton
        ClientSize = New Size(300, 140)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Chọn tháng"
        Controls.AddRange(New Control() {TitleLabel, MonthLabel, MonthEditor, ProgressBar, OkButton, ExitButton})
        Name = "MonthSelectionForm"
        ResumeLayout(False)
    End Sub

End Class
