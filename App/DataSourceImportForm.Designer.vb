Imports System.Drawing
Imports System.Windows.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataSourceImportForm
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

    Friend WithEvents DataSourceGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DataSourceRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents CategoryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CategoryRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmdXuLy As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        DataSourceGroup = New DevExpress.XtraEditors.GroupControl() : DataSourceRadio = New DevExpress.XtraEditors.RadioGroup() : CategoryGroup = New DevExpress.XtraEditors.GroupControl() : CategoryRadio = New DevExpress.XtraEditors.RadioGroup()
        StatusLabel = New DevExpress.XtraEditors.LabelControl() : ProgressBar = New DevExpress.XtraEditors.ProgressBarControl() : CmdXuLy = New DevExpress.XtraEditors.SimpleButton() : CloseButton = New DevExpress.XtraEditors.SimpleButton()
        SuspendLayout()
        DataSourceGroup.Bounds = New Rectangle(12, 8, 240, 220)
        DataSourceGroup.Text = "Lấy từ cơ sở dữ liệu"
        DataSourceGroup.Controls.Add(DataSourceRadio)
        DataSourceRadio.Dock = DockStyle.Fill : DataSourceRadio.AutoScroll = True
        CategoryGroup.Bounds = New Rectangle(260, 8, 200, 220)
        CategoryGroup.Text = "Danh mục"
        CategoryGroup.Controls.Add(CategoryRadio)
        CategoryRadio.Dock = DockStyle.Fill
        StatusLabel.Bounds = New Rectangle(12, 236, 448, 18)
        ProgressBar.Bounds = New Rectangle(12, 258, 448, 12)
        CmdXuLy.Bounds = New Rectangle(290, 278, 80, 26)
        CmdXuLy.Text = "Lấy dữ liệu"
        CloseButton.Bounds = New Rectangle(380, 278, 80, 26)
        CloseButton.Text = "Thoát"
        ClientSize = New Size(472, 314)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Lấy danh mục từ nguồn khác"
        Controls.AddRange(New Control() {DataSourceGroup, CategoryGroup, StatusLabel, ProgressBar, CmdXuLy, CloseButton})
        Name = "DataSourceImportForm"
        ResumeLayout(False)
    End Sub
End Class
