Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TextReplaceForm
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
        TitleLabel = New LabelControl() : LabelControl7 = New LabelControl() : TableNameLabel = New LabelControl() : ResultLabel = New LabelControl() : ColumnNameLabel = New LabelControl()
        FindLabel = New LabelControl() : FindTextBox = New TextEdit() : ReplaceLabel = New LabelControl() : ReplaceTextBox = New TextEdit()
        ProgressBar = New ProgressBarControl() : ProcessButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10) : TitleLabel.Text = "THAY THẾ VĂN BẢN TRONG CỘT" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        LabelControl7.Location = New Point(12, 38) : LabelControl7.Text = "Bảng:" : TableNameLabel.Location = New Point(80, 38)
        ResultLabel.Location = New Point(12, 60) : ResultLabel.Text = "Cột:" : ColumnNameLabel.Location = New Point(80, 60)
        FindLabel.Location = New Point(12, 88) : FindLabel.Text = "Tìm chuỗi" : FindTextBox.Bounds = New Rectangle(100, 85, 290, 20)
        ReplaceLabel.Location = New Point(12, 114) : ReplaceLabel.Text = "Thay bằng" : ReplaceTextBox.Bounds = New Rectangle(100, 111, 290, 20)
        ProgressBar.Bounds = New Rectangle(12, 140, 378, 14)
        ProcessButton.Bounds = New Rectangle(220, 162, 80, 26) : ProcessButton.Text = "Thực hiện"
        ExitButton.Bounds = New Rectangle(310, 162, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(402, 200)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Thay thế văn bản"
        Controls.AddRange(New Control() {TitleLabel, LabelControl7, TableNameLabel, ResultLabel, ColumnNameLabel, FindLabel, FindTextBox, ReplaceLabel, ReplaceTextBox, ProgressBar, ProcessButton, ExitButton})
        Name = "TextReplaceForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FindLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReplaceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TableNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ColumnNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResultLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FindTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReplaceTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
End Class
