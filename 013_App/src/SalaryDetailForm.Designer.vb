<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalaryDetailForm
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

    Friend WithEvents SalaryCtuLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SalaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CtuUnitCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondaryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SalaryCtuEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txt_hsqd As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents SalaryEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents NameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UnitLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FirstLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ThirdLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FourthLabel As Infragistics.Win.Misc.UltraLabel
End Class
