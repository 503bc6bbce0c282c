Imports Infragistics.Win.Misc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConditionInputForm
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
        ConditionCaption = New UltraLabel() : ConditionEdit = New Infragistics.Win.UltraWinEditors.UltraTextEditor() : ConditionLabel = New UltraLabel() : LocateButton = New UltraButton()
        SuspendLayout()
        ConditionCaption.Bounds = New Rectangle(12, 10, 380, 20) : ConditionCaption.Text = "Điều kiện (ví dụ: so_tien > 1000000 AND ma_ct = 'PT')"
        ConditionEdit.Bounds = New Rectangle(12, 34, 380, 20)
        ConditionLabel.Bounds = New Rectangle(12, 62, 290, 20)
        LocateButton.Bounds = New Rectangle(312, 58, 80, 26) : LocateButton.Text = "Tìm"
        ClientSize = New Size(404, 94)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Nhập điều kiện tìm"
        Controls.AddRange(New Control() {ConditionCaption, ConditionEdit, ConditionLabel, LocateButton})
        Name = "ConditionInputForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents ConditionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LocateButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ConditionEdit As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ConditionCaption As Infragistics.Win.Misc.UltraLabel
End Class
