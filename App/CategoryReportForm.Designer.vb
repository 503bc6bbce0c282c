Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CategoryReportForm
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
        SectionLabel = New UltraLabel() : RangeGroupBox = New UltraGroupBox() : MonthEditor = New UltraComboEditor() : StartDateLabel = New UltraLabel()
        StartDateEditor = New UltraDateTimeEditor() : EndDateLabel = New UltraLabel() : EndDateEditor = New UltraDateTimeEditor()
        FilterGroupBox = New UltraGroupBox() : CategoryOptions = New UltraOptionSet() : ValueLabel = New UltraLabel() : ProgressBar = New UltraProgressBar()
        OkButton = New DevExpress.XtraEditors.SimpleButton() : ExitButton = New DevExpress.XtraEditors.SimpleButton()
        SuspendLayout()
        SectionLabel.Bounds = New Rectangle(12, 8, 440, 24)
        SectionLabel.Text = "DOANH THU THEO LOẠI"
        SectionLabel.Font = New Font("Tahoma", 11!, FontStyle.Bold)
        RangeGroupBox.Bounds = New Rectangle(12, 36, 440, 52)
        RangeGroupBox.Text = "Tháng, từ ngày, đến ngày"
        RangeGroupBox.Controls.AddRange(New Control() {MonthEditor, StartDateLabel, StartDateEditor, EndDateLabel, EndDateEditor})
        MonthEditor.Bounds = New Rectangle(10, 20, 55, 21)
        StartDateLabel.Bounds = New Rectangle(80, 23, 50, 20)
        StartDateLabel.Text = "Từ ngày"
        StartDateEditor.Bounds = New Rectangle(135, 20, 100, 21)
        EndDateLabel.Bounds = New Rectangle(250, 23, 55, 20)
        EndDateLabel.Text = "Đến ngày"
        EndDateEditor.Bounds = New Rectangle(310, 20, 100, 21)
        FilterGroupBox.Bounds = New Rectangle(12, 94, 440, 50)
        FilterGroupBox.Text = "Theo"
        FilterGroupBox.Controls.Add(CategoryOptions)
        CategoryOptions.Bounds = New Rectangle(10, 18, 420, 26)
        CategoryOptions.Items.Add(0, "Mặt hàng") : CategoryOptions.Items.Add(1, "Khách hàng") : CategoryOptions.Items.Add(2, "Nhóm khách hàng")
        ValueLabel.Bounds = New Rectangle(12, 152, 440, 20)
        ProgressBar.Bounds = New Rectangle(12, 176, 440, 14)
        OkButton.Bounds = New Rectangle(282, 198, 80, 26)
        OkButton.Text = "Đồng ý"
        ExitButton.Bounds = New Rectangle(372, 198, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(464, 234)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Doanh thu theo loại"
        Controls.AddRange(New Control() {SectionLabel, RangeGroupBox, FilterGroupBox, ValueLabel, ProgressBar, OkButton, ExitButton})
        Name = "CategoryReportForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents SectionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RangeGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents EndDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents StartDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents MonthEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents StartDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents EndDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ValueLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents FilterGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents CategoryOptions As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
End Class
