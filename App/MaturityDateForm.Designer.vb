Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        VoucherDateLabel = New Label() : VoucherDateEditor = New UltraDateTimeEditor() : UltraLabel2 = New UltraLabel() : MonthCountEditor = New UltraNumericEditor()
        DayCountLabel = New UltraLabel() : DayCountEditor = New UltraNumericEditor() : DateLabel = New Label() : MaturityDateEditor = New UltraDateTimeEditor()
        NoteLabel = New DevExpress.XtraEditors.LabelControl() : InButton = New Button()
        SuspendLayout()
        VoucherDateLabel.Bounds = New Rectangle(12, 14, 100, 20) : VoucherDateLabel.Text = "Ngày chứng từ" : VoucherDateEditor.Bounds = New Rectangle(120, 12, 110, 20)
        UltraLabel2.Bounds = New Rectangle(12, 40, 100, 20) : UltraLabel2.Text = "Số tháng" : MonthCountEditor.Bounds = New Rectangle(120, 38, 60, 20)
        DayCountLabel.Bounds = New Rectangle(12, 66, 100, 20) : DayCountLabel.Text = "Số ngày" : DayCountEditor.Bounds = New Rectangle(120, 64, 60, 20)
        DateLabel.Bounds = New Rectangle(12, 92, 100, 20) : DateLabel.Text = "Ngày đáo hạn" : MaturityDateEditor.Bounds = New Rectangle(120, 90, 110, 20)
        NoteLabel.Bounds = New Rectangle(12, 118, 300, 20)
        InButton.Bounds = New Rectangle(240, 88, 72, 24) : InButton.Text = "Tính"
        ClientSize = New Size(324, 146)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Ngày đáo hạn chứng từ"
        Controls.AddRange(New Control() {VoucherDateLabel, VoucherDateEditor, UltraLabel2, MonthCountEditor, DayCountLabel, DayCountEditor, DateLabel, MaturityDateEditor, NoteLabel, InButton})
        Name = "MaturityDateForm"
        ResumeLayout(False)
    End Sub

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
