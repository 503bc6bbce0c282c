Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddColumnsForm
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
        TitleLabel = New Infragistics.Win.Misc.UltraLabel() : OptionsGroup = New GroupControl() : Opt_ThemMaCongTrinh = New CheckEdit() : ProgressBar = New ProgressBarControl()
        AddTableButton = New Infragistics.Win.Misc.UltraButton() : AddColumnButton = New Infragistics.Win.Misc.UltraButton() : CancelButton = New Infragistics.Win.Misc.UltraButton()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 10, 380, 20) : TitleLabel.Text = "THÊM BẢNG, CỘT CHO CƠ SỞ DỮ LIỆU" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        OptionsGroup.Bounds = New Rectangle(12, 36, 380, 52) : OptionsGroup.Text = "Cột thêm"
        Opt_ThemMaCongTrinh.Bounds = New Rectangle(10, 24, 360, 20) : Opt_ThemMaCongTrinh.Text = "Mã công trình (ma_cong_trinh) trong chứng từ" : Opt_ThemMaCongTrinh.Checked = True
        OptionsGroup.Controls.Add(Opt_ThemMaCongTrinh)
        ProgressBar.Bounds = New Rectangle(12, 94, 380, 14)
        AddTableButton.Bounds = New Rectangle(12, 116, 110, 26) : AddTableButton.Text = "Thêm bảng"
        AddColumnButton.Bounds = New Rectangle(130, 116, 110, 26) : AddColumnButton.Text = "Thêm cột"
        CancelButton.Bounds = New Rectangle(312, 116, 80, 26) : CancelButton.Text = "Thoát"
        ClientSize = New Size(404, 154)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Thêm bảng, cột"
        Controls.AddRange(New Control() {TitleLabel, OptionsGroup, ProgressBar, AddTableButton, AddColumnButton, CancelButton})
        Name = "AddColumnsForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents AddTableButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents AddColumnButton As Infragistics.Win.Misc.UltraButton
    Friend Shadows WithEvents CancelButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_ThemMaCongTrinh As DevExpress.XtraEditors.CheckEdit
End Class
