<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiscountEntryForm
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

    Friend WithEvents FirstLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FirstEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents SecondEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents SecondLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DiscountCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ThirdLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FifthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FirstCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ThirdEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents SixthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FourthEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents SeventhLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SecondCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents FifthEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents NinthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraNumericEditor6 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TenthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OpenButton As Infragistics.Win.Misc.UltraButton
End Class
