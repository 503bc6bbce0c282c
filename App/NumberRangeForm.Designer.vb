Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class NumberRangeForm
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

    Friend WithEvents MonthLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents PromptLabel As System.Windows.Forms.Label
    Friend WithEvents ToNumberEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents FromNumberEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New Label() : MainPanel = New Panel() : PromptLabel = New Label() : MonthLabel = New Label()
        FromNumberEditor = New UltraNumericEditor() : ToNumberEditor = New UltraNumericEditor() : ProgressBar = New UltraProgressBar()
        OkButton = New Button() : CancelButton = New Button()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 8, 330, 24)
        TitleLabel.Text = "ĐÁNH LẠI SỐ CHỨNG TỪ"
        TitleLabel.Font = New Font("Tahoma", 11!, FontStyle.Bold)
        MainPanel.Bounds = New Rectangle(12, 36, 330, 64)
        MainPanel.BorderStyle = BorderStyle.FixedSingle
        MainPanel.Controls.AddRange(New Control() {PromptLabel, MonthLabel, FromNumberEditor, ToNumberEditor})
        PromptLabel.Bounds = New Rectangle(8, 8, 310, 18)
        PromptLabel.Text = "Số chứng từ đánh lại theo ngày, từng loại chứng từ"
        MonthLabel.Bounds = New Rectangle(8, 34, 110, 18)
        MonthLabel.Text = "Từ tháng / đến tháng"
        FromNumberEditor.Bounds = New Rectangle(124, 31, 50, 21)
        ToNumberEditor.Bounds = New Rectangle(184, 31, 50, 21)
        ProgressBar.Bounds = New Rectangle(12, 108, 330, 14)
        OkButton.Bounds = New Rectangle(172, 130, 80, 26)
        OkButton.Text = "Thực hiện"
        CancelButton.Bounds = New Rectangle(262, 130, 80, 26)
        CancelButton.Text = "Thoát"
        ClientSize = New Size(354, 166)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Đánh lại số chứng từ"
        Controls.AddRange(New Control() {TitleLabel, MainPanel, ProgressBar, OkButton, CancelButton})
        Name = "NumberRangeForm"
        ResumeLayout(False)
    End Sub

End Class
