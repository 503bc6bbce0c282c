Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DatabaseSetupForm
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
        HostLabel = New UltraLabel() : SettingsGroup = New UltraGroupBox() : DatabaseLabel = New UltraLabel() : DatabaseNameEditor = New UltraTextEditor()
        StatusLabel = New UltraLabel() : DataFolderEditor = New UltraTextEditor() : ProgressLabel = New UltraLabel() : Prg = New UltraProgressBar()
        CollationTimeLabel = New UltraLabel() : FooterLabel = New UltraLabel() : OkButton = New UltraButton() : CancelButton = New UltraButton()
        SuspendLayout()
        HostLabel.Bounds = New Rectangle(12, 10, 400, 20) : HostLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        SettingsGroup.Bounds = New Rectangle(12, 36, 400, 84) : SettingsGroup.Text = "Cơ sở dữ liệu mới"
        DatabaseLabel.Bounds = New Rectangle(10, 24, 100, 20) : DatabaseLabel.Text = "Tên cơ sở dữ liệu"
        DatabaseNameEditor.Bounds = New Rectangle(116, 22, 274, 20)
        StatusLabel.Bounds = New Rectangle(10, 52, 100, 20) : StatusLabel.Text = "Thư mục dữ liệu"
        DataFolderEditor.Bounds = New Rectangle(116, 50, 274, 20)
        SettingsGroup.Controls.AddRange(New Control() {DatabaseLabel, DatabaseNameEditor, StatusLabel, DataFolderEditor})
        ProgressLabel.Bounds = New Rectangle(12, 126, 400, 20)
        Prg.Bounds = New Rectangle(12, 148, 400, 14)
        CollationTimeLabel.Bounds = New Rectangle(12, 168, 400, 20)
        FooterLabel.Bounds = New Rectangle(12, 198, 210, 20) : FooterLabel.Text = "Tạo cơ sở dữ liệu với cấu trúc của chương trình"
        OkButton.Bounds = New Rectangle(242, 194, 80, 26) : OkButton.Text = "Tạo"
        CancelButton.Bounds = New Rectangle(332, 194, 80, 26) : CancelButton.Text = "Thoát"
        ClientSize = New Size(424, 232)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Thiết lập cơ sở dữ liệu"
        Controls.AddRange(New Control() {HostLabel, SettingsGroup, ProgressLabel, Prg, CollationTimeLabel, FooterLabel, OkButton, CancelButton})
        Name = "DatabaseSetupForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents HostLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SettingsGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents DataFolderEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents DatabaseLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DatabaseNameEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents StatusLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Prg As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents ProgressLabel As Infragistics.Win.Misc.UltraLabel
    Friend Shadows WithEvents CancelButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CollationTimeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FooterLabel As Infragistics.Win.Misc.UltraLabel
End Class
