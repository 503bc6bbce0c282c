Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LedgerRangeDialog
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
        TitleLabel = New LabelControl() : OptionsGroup = New GroupControl() : MonthLabel = New LabelControl() : MonthComboBox = New ComboBoxEdit()
        FromDateLabel = New LabelControl() : FromDateEdit = New TextEdit() : ToDateLabel = New LabelControl() : ToDateEdit = New TextEdit()
        DebitAccountLabel = New LabelControl() : DebitAccountEdit = New TextEdit() : CaptionLabel = New LabelControl() : CreditAccountEdit = New TextEdit()
        ProgressBar = New ProgressBarControl() : OkButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "LƯU CHUYỂN TIỀN TỆ"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        OptionsGroup.Bounds = New Rectangle(12, 36, 470, 112)
        OptionsGroup.Text = "Thời gian và tài khoản"
        OptionsGroup.Controls.AddRange(New Control() {MonthLabel, MonthComboBox, FromDateLabel, FromDateEdit, ToDateLabel, ToDateEdit, DebitAccountLabel, DebitAccountEdit, CaptionLabel, CreditAccountEdit})
        MonthLabel.Location = New Point(10, 28)
        MonthLabel.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(70, 25, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        FromDateLabel.Location = New Point(145, 28)
        FromDateLabel.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        ToDateLabel.Location = New Point(305, 28)
        ToDateLabel.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        DebitAccountLabel.Location = New Point(10, 56)
        DebitAccountLabel.Text = "TK tiền"
        DebitAccountEdit.Bounds = New Rectangle(130, 53, 325, 20)
        CaptionLabel.Location = New Point(10, 84)
        CaptionLabel.Text = "TK đối ứng (trống: tất cả)"
        CreditAccountEdit.Bounds = New Rectangle(130, 81, 325, 20)
        ProgressBar.Bounds = New Rectangle(12, 156, 470, 14)
        OkButton.Bounds = New Rectangle(312, 178, 80, 26)
        OkButton.Text = "In"
        ExitButton.Bounds = New Rectangle(402, 178, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(494, 216)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Lưu chuyển tiền tệ"
        Controls.AddRange(New Control() {TitleLabel, OptionsGroup, ProgressBar, OkButton, ExitButton})
        Name = "LedgerRangeDialog"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DebitAccountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DebitAccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CreditAccountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
End Class
