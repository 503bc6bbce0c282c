Imports DevExpress.XtraEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CacheCleanupDialog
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
        CacheGroupBox = New UltraGroupBox() : CacheOptions = New UltraOptionSet() : LeftGroupBox = New GroupControl() : LeftList = New ListBoxControl()
        ListGroupBox = New GroupControl() : RightList = New ListBoxControl() : StatusLabel = New LabelControl() : ProgressBar = New UltraProgressBar()
        OkButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        CacheGroupBox.Bounds = New Rectangle(12, 8, 460, 52) : CacheGroupBox.Text = "Bộ đệm"
        CacheOptions.Bounds = New Rectangle(8, 20, 440, 26)
        CacheOptions.Items.AddRange(New Infragistics.Win.ValueListItem() {New Infragistics.Win.ValueListItem(0, "Tệp Excel đã xuất"), New Infragistics.Win.ValueListItem(1, "Bảng tạm, bảng sao lưu trong CSDL")})
        CacheGroupBox.Controls.Add(CacheOptions)
        LeftGroupBox.Bounds = New Rectangle(12, 66, 226, 200) : LeftGroupBox.Text = "Có trong bộ đệm"
        LeftList.Dock = DockStyle.Fill : LeftGroupBox.Controls.Add(LeftList)
        ListGroupBox.Bounds = New Rectangle(246, 66, 226, 200) : ListGroupBox.Text = "Sẽ xóa (Enter để chuyển)"
        RightList.Dock = DockStyle.Fill : ListGroupBox.Controls.Add(RightList)
        StatusLabel.Bounds = New Rectangle(12, 272, 460, 20)
        ProgressBar.Bounds = New Rectangle(12, 294, 460, 14)
        OkButton.Bounds = New Rectangle(302, 316, 80, 26) : OkButton.Text = "Xóa"
        ExitButton.Bounds = New Rectangle(392, 316, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(484, 354)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Xóa bộ đệm"
        Controls.AddRange(New Control() {CacheGroupBox, LeftGroupBox, ListGroupBox, StatusLabel, ProgressBar, OkButton, ExitButton})
        Name = "CacheCleanupDialog"
        ResumeLayout(False)
    End Sub


    Friend WithEvents CacheGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents CacheOptions As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents ListGroupBox As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RightList As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LeftGroupBox As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LeftList As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
End Class
