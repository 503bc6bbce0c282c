<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AmountRoundingForm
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
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New Infragistics.Win.Misc.UltraLabel() : CodeLabel = New Label() : AmountEditor = New Infragistics.Win.UltraWinEditors.UltraNumericEditor() : ProcessButton = New DevExpress.XtraEditors.SimpleButton()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 10, 360, 20) : TitleLabel.Text = "LÀM TRÒN SỐ TIỀN CHỨNG TỪ TRONG THÁNG"
        CodeLabel.Bounds = New Rectangle(12, 42, 120, 20) : CodeLabel.Text = "Làm tròn đến (đồng)"
        AmountEditor.Bounds = New Rectangle(140, 40, 100, 20)
        ProcessButton.Bounds = New Rectangle(250, 37, 122, 26) : ProcessButton.Text = "Làm tròn"
        ClientSize = New Size(384, 76)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Làm tròn số tiền"
        Controls.AddRange(New Control() {TitleLabel, CodeLabel, AmountEditor, ProcessButton})
        Name = "AmountRoundingForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents AmountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
End Class
