Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PeriodSelectionForm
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
        TitleLabel = New UltraLabel() : InfoGroupBox = New UltraGroupBox() : PeriodLabel = New UltraLabel() : MonthCombo = New UltraComboEditor()
        CaptionLabel = New UltraLabel() : NameCombo = New UltraComboEditor() : OkButton = New SimpleButton() : Cmd_Thoat = New SimpleButton()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 10, 300, 22) : TitleLabel.Text = "CHỌN KỲ LÀM VIỆC" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        InfoGroupBox.Bounds = New Rectangle(12, 36, 300, 60) : InfoGroupBox.Text = "Kỳ"
        PeriodLabel.Bounds = New Rectangle(10, 26, 45, 20) : PeriodLabel.Text = "Tháng" : MonthCombo.Bounds = New Rectangle(60, 24, 60, 20)
        CaptionLabel.Bounds = New Rectangle(140, 26, 40, 20) : CaptionLabel.Text = "Năm" : NameCombo.Bounds = New Rectangle(185, 24, 100, 20)
        InfoGroupBox.Controls.AddRange(New Control() {PeriodLabel, MonthCombo, CaptionLabel, NameCombo})
        OkButton.Bounds = New Rectangle(140, 104, 80, 26) : OkButton.Text = "Đồng ý"
        Cmd_Thoat.Bounds = New Rectangle(232, 104, 80, 26) : Cmd_Thoat.Text = "Thoát"
        ClientSize = New Size(324, 142)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Chọn kỳ làm việc"
        Controls.AddRange(New Control() {TitleLabel, InfoGroupBox, OkButton, Cmd_Thoat})
        Name = "PeriodSelectionForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents InfoGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents NameCombo As UltraWinEditors.UltraComboEditor
    Friend WithEvents CaptionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MonthCombo As UltraWinEditors.UltraComboEditor
    Friend WithEvents PeriodLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Cmd_Thoat As SimpleButton
    Friend WithEvents OkButton As SimpleButton
End Class
