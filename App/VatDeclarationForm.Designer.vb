Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VatDeclarationForm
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
        UltraLabel1 = New UltraLabel() : TxtTKThue = New UltraTextEditor() : UltraLabel2 = New UltraLabel() : TxtTTVND = New UltraNumericEditor()
        UltraLabel3 = New UltraLabel() : TxtTS_GTGT = New UltraNumericEditor() : UltraLabel4 = New UltraLabel() : TxtTHUEVND = New UltraNumericEditor()
        UltraLabel5 = New UltraLabel() : TxtTTVNDTT = New UltraNumericEditor() : CmdOk = New UltraButton()
        SuspendLayout()
        UltraLabel1.Bounds = New Rectangle(12, 15, 130, 20) : UltraLabel1.Text = "TK thuế GTGT"
        TxtTKThue.Bounds = New Rectangle(150, 12, 100, 20)
        UltraLabel2.Bounds = New Rectangle(12, 41, 130, 20) : UltraLabel2.Text = "Doanh số chưa thuế"
        TxtTTVND.Bounds = New Rectangle(150, 38, 150, 20)
        UltraLabel3.Bounds = New Rectangle(12, 67, 130, 20) : UltraLabel3.Text = "Thuế suất (%)"
        TxtTS_GTGT.Bounds = New Rectangle(150, 64, 60, 20)
        UltraLabel4.Bounds = New Rectangle(12, 93, 130, 20) : UltraLabel4.Text = "Thuế GTGT"
        TxtTHUEVND.Bounds = New Rectangle(150, 90, 150, 20)
        UltraLabel5.Bounds = New Rectangle(12, 119, 130, 20) : UltraLabel5.Text = "Tổng thanh toán"
        TxtTTVNDTT.Bounds = New Rectangle(150, 116, 150, 20)
        CmdOk.Bounds = New Rectangle(210, 148, 90, 26) : CmdOk.Text = "In tờ khai"
        ClientSize = New Size(316, 186)
        Controls.AddRange(New Control() {UltraLabel1, TxtTKThue, UltraLabel2, TxtTTVND, UltraLabel3, TxtTS_GTGT, UltraLabel4, TxtTHUEVND, UltraLabel5, TxtTTVNDTT, CmdOk})
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Tờ khai thuế GTGT"
        Name = "VatDeclarationForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents TxtTKThue As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTTVND As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtTTVNDTT As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtTHUEVND As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTS_GTGT As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CmdOk As Infragistics.Win.Misc.UltraButton
End Class
