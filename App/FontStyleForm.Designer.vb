Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FontStyleForm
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

    Friend WithEvents FontStyleOptions As Infragistics.Win.UltraWinEditors.UltraOptionSet

    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents StatusLabel As Infragistics.Win.Misc.UltraLabel
    Friend Shadows WithEvents CancelButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        FontStyleOptions = New UltraOptionSet() : StatusLabel = New UltraLabel() : ProgressBar = New UltraProgressBar() : OkButton = New UltraButton() : CancelButton = New UltraButton()
        SuspendLayout()
        FontStyleOptions.Bounds = New Rectangle(12, 12, 360, 56)
        FontStyleOptions.Items.Add(0, "TCVN3 (ABC) → Unicode") : FontStyleOptions.Items.Add(1, "VNI → Unicode")
        FontStyleOptions.Items.Add(2, "Unicode → TCVN3 (ABC)") : FontStyleOptions.Items.Add(3, "Unicode → VNI")
        StatusLabel.Bounds = New Rectangle(12, 74, 360, 36)
        ProgressBar.Bounds = New Rectangle(12, 114, 360, 14)
        OkButton.Bounds = New Rectangle(202, 136, 80, 26)
        OkButton.Text = "Chuyển mã"
        CancelButton.Bounds = New Rectangle(292, 136, 80, 26)
        CancelButton.Text = "Thoát"
        ClientSize = New Size(384, 172)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Chuyển mã phông chữ"
        Controls.AddRange(New Control() {FontStyleOptions, StatusLabel, ProgressBar, OkButton, CancelButton})
        Name = "FontStyleForm"
        ResumeLayout(False)
    End Sub
End Class
