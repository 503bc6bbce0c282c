Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InputValueDialog
    Inherits DevExpress.XtraEditors.XtraForm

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

    Friend WithEvents InputValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InputHintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DataTypeLabel As DevExpress.XtraEditors.LabelControl
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New LabelControl()
        InputHintLabel = New LabelControl()
        InputValueEdit = New TextEdit()
        DataTypeLabel = New LabelControl()
        OkButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "NHẬP GIÁ TRỊ"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        InputHintLabel.Location = New Point(12, 40)
        InputHintLabel.Text = "Giá trị"
        InputValueEdit.Bounds = New Rectangle(100, 37, 208, 20)
        DataTypeLabel.Location = New Point(100, 62)
        OkButton.Bounds = New Rectangle(220, 86, 88, 26)
        OkButton.Text = "Đồng ý"
        ClientSize = New Size(320, 124)
        FormBorderStyle = FormBorderStyle.FixedDialog
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Nhập giá trị"
        Controls.AddRange(New Control() {TitleLabel, InputHintLabel, InputValueEdit, DataTypeLabel, OkButton})
        Name = "InputValueDialog"
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
