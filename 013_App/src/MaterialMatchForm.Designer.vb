<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MaterialMatchForm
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

    Friend WithEvents CboMatk1 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CboMadm1 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents CboMadm3 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CboMadm2 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents CboMadmGom As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CboMatkGom As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Prg As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents CmdThoat As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CboMadm4 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTendm_Gom As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTendm2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTendm1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTendm4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTendm3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CboMatk4 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CboMatk3 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CboMatk2 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtDvt_Gom As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
End Class
