Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DatabaseUpdateForm2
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
        InfoLabel = New LabelControl() : FirstGroup = New GroupControl() : List_db_Nguon = New ListBoxControl() : SecondGroup = New GroupControl() : UpdateDatabaseList = New ListBoxControl()
        SelectAllButton = New SimpleButton() : OptionsGroup = New GroupControl() : SmartProCheckEdit = New CheckEdit() : ProjectCheckEdit = New CheckEdit() : AutoCapitalizeCheckEdit = New CheckEdit()
        ProgressBar = New ProgressBarControl() : OkButton = New SimpleButton() : CancelButton = New SimpleButton()
        SuspendLayout()
        InfoLabel.Bounds = New Rectangle(12, 8, 460, 20) : InfoLabel.Text = "Nhấn đúp (Enter) để chuyển cơ sở dữ liệu sang danh sách cập nhật"
        FirstGroup.Bounds = New Rectangle(12, 32, 226, 190) : FirstGroup.Text = "Cơ sở dữ liệu trên máy chủ"
        List_db_Nguon.Dock = DockStyle.Fill : FirstGroup.Controls.Add(List_db_Nguon)
        SecondGroup.Bounds = New Rectangle(246, 32, 226, 190) : SecondGroup.Text = "Cơ sở dữ liệu cập nhật"
        UpdateDatabaseList.Dock = DockStyle.Fill : SecondGroup.Controls.Add(UpdateDatabaseList)
        SelectAllButton.Bounds = New Rectangle(12, 228, 100, 26) : SelectAllButton.Text = "Chọn tất cả"
        OptionsGroup.Bounds = New Rectangle(12, 260, 460, 92) : OptionsGroup.Text = "Cập nhật"
        SmartProCheckEdit.Bounds = New Rectangle(10, 24, 440, 20) : SmartProCheckEdit.Text = "Cấu trúc dữ liệu của chương trình (bảng, view, thủ tục còn thiếu)" : SmartProCheckEdit.Checked = True
        ProjectCheckEdit.Bounds = New Rectangle(10, 46, 440, 20) : ProjectCheckEdit.Text = "Thêm cột mã công trình vào chứng từ"
        AutoCapitalizeCheckEdit.Bounds = New Rectangle(10, 68, 440, 20) : AutoCapitalizeCheckEdit.Text = "Viết hoa mã vật tư"
        OptionsGroup.Controls.AddRange(New Control() {SmartProCheckEdit, ProjectCheckEdit, AutoCapitalizeCheckEdit})
        ProgressBar.Bounds = New Rectangle(12, 358, 460, 14)
        OkButton.Bounds = New Rectangle(302, 380, 80, 26) : OkButton.Text = "Cập nhật"
        CancelButton.Bounds = New Rectangle(392, 380, 80, 26) : CancelButton.Text = "Thoát"
        ClientSize = New Size(484, 418)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Cập nhật nhiều cơ sở dữ liệu"
        Controls.AddRange(New Control() {InfoLabel, FirstGroup, SecondGroup, SelectAllButton, OptionsGroup, ProgressBar, OkButton, CancelButton})
        Name = "DatabaseUpdateForm2"
        ResumeLayout(False)
    End Sub


    Friend WithEvents InfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents List_db_Nguon As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents UpdateDatabaseList As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents SelectAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProjectCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SmartProCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AutoCapitalizeCheckEdit As DevExpress.XtraEditors.CheckEdit
End Class
