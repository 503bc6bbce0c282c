Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MergeProgressForm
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
        TitleLabel = New UltraLabel() : InfoGroupBox = New UltraGroupBox() : CaptionLabel = New UltraLabel() : NameCombo = New UltraComboEditor() : PeriodLabel = New UltraLabel()
        MonthCombo = New UltraComboEditor() : MergeOptions = New UltraOptionSet() : ProgressBar = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar() : OkButton = New SimpleButton() : Cmd_Thoat = New SimpleButton()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 10, 380, 20) : TitleLabel.Text = "HỢP NHẤT SỐ LIỆU TỪ CƠ SỞ DỮ LIỆU KHÁC" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        InfoGroupBox.Bounds = New Rectangle(12, 34, 380, 110) : InfoGroupBox.Text = "Nguồn"
        CaptionLabel.Bounds = New Rectangle(10, 26, 90, 20) : CaptionLabel.Text = "Cơ sở dữ liệu" : NameCombo.Bounds = New Rectangle(100, 24, 270, 20)
        PeriodLabel.Bounds = New Rectangle(10, 52, 90, 20) : PeriodLabel.Text = "Tháng" : MonthCombo.Bounds = New Rectangle(100, 50, 60, 20)
        MergeOptions.Bounds = New Rectangle(10, 76, 360, 26)
        MergeOptions.Items.AddRange(New ValueListItem() {New ValueListItem(0, "Thêm vào số liệu tháng"), New ValueListItem(1, "Thay số liệu tháng")})
        InfoGroupBox.Controls.AddRange(New Control() {CaptionLabel, NameCombo, PeriodLabel, MonthCombo, MergeOptions})
        ProgressBar.Bounds = New Rectangle(12, 150, 380, 14)
        OkButton.Bounds = New Rectangle(222, 172, 80, 26) : OkButton.Text = "Hợp nhất"
        Cmd_Thoat.Bounds = New Rectangle(312, 172, 80, 26) : Cmd_Thoat.Text = "Thoát"
        ClientSize = New Size(404, 208)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Hợp nhất số liệu"
        Controls.AddRange(New Control() {TitleLabel, InfoGroupBox, ProgressBar, OkButton, Cmd_Thoat})
        Name = "MergeProgressForm"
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
    Friend WithEvents MergeOptions As UltraOptionSet
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
End Class
