Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaxForm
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
        CaptionLabel = New UltraLabel() : NoteTextEditor = New UltraTextEditor() : TaxRateEditor = New UltraNumericEditor()
        TaxAmountEditor = New UltraNumericEditor() : HintLabel = New UltraLabel() : OkButton = New UltraButton()
        SuspendLayout()
        CaptionLabel.Bounds = New Rectangle(12, 15, 250, 20) : CaptionLabel.Text = "Số chứng từ / Thuế suất (%) / Tiền thuế"
        NoteTextEditor.Bounds = New Rectangle(12, 38, 100, 20)
        TaxRateEditor.Bounds = New Rectangle(118, 38, 50, 20)
        TaxAmountEditor.Bounds = New Rectangle(174, 38, 110, 20)
        HintLabel.Bounds = New Rectangle(12, 66, 272, 20) : HintLabel.Text = "Enter ở thuế suất: tính tiền thuế của chứng từ"
        OkButton.Bounds = New Rectangle(204, 92, 80, 26) : OkButton.Text = "Ghi"
        ClientSize = New Size(296, 130)
        Controls.AddRange(New Control() {CaptionLabel, NoteTextEditor, TaxRateEditor, TaxAmountEditor, HintLabel, OkButton})
        StartPosition = FormStartPosition.CenterScreen
        Text = "Thuế GTGT của chứng từ"
        Name = "TaxForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents CaptionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents HintLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TaxRateEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TaxAmountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents NoteTextEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
