<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MaturityDateForm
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
    Friend WithEvents InButton As System.Windows.Forms.Button
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents MaturityDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents DayCountLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DayCountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents MonthCountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents VoucherDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents VoucherDateLabel As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
End Class
