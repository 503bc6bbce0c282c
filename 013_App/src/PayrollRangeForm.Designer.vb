<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PayrollRangeForm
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

    Friend WithEvents Label6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FileTypeGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Prg As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents EndMonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents StartMonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents EndMonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents StartMonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents PrintDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents Label1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cboThang As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintOptionGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Cbo_Nam As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents YearLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PayrollTypeCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label3 As Infragistics.Win.Misc.UltraLabel
End Class
