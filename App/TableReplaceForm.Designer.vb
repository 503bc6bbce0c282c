Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TableReplaceForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TableLabel = New LabelControl() : ReplaceTableLabel = New LabelControl() : ColumnLabel = New LabelControl() : ReplaceColumnLabel = New LabelControl()
        SettingsGroup = New GroupControl() : FilterLabel = New LabelControl() : txtBTTHAY = New TextEdit() : VietnameseCheck = New CheckEdit()
        TotalLabel = New LabelControl() : TotalRowsEdit = New TextEdit() : CountLabel = New LabelControl() : txt_SodongFilter = New TextEdit()
        RowsLabel = New LabelControl() : ReplaceRowsEdit = New TextEdit() : ReplaceRowLabel = New LabelControl() : OkButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TableLabel.Location = New Point(12, 12) : TableLabel.Text = "Bảng:" : ReplaceTableLabel.Location = New Point(80, 12)
        ColumnLabel.Location = New Point(12, 34) : ColumnLabel.Text = "Cột:" : ReplaceColumnLabel.Location = New Point(80, 34)
        SettingsGroup.Bounds = New Rectangle(12, 56, 400, 142) : SettingsGroup.Text = "Thay thế"
        FilterLabel.Location = New Point(10, 30) : FilterLabel.Text = "Giá trị mới"
        txtBTTHAY.Bounds = New Rectangle(110, 27, 280, 20)
        VietnameseCheck.Bounds = New Rectangle(110, 50, 200, 20) : VietnameseCheck.Text = "Chuỗi tiếng Việt (Unicode)" : VietnameseCheck.Checked = True
        TotalLabel.Location = New Point(10, 78) : TotalLabel.Text = "Tổng số dòng" : TotalRowsEdit.Bounds = New Rectangle(110, 75, 80, 20) : TotalRowsEdit.ReadOnly = True
        CountLabel.Location = New Point(200, 78) : CountLabel.Text = "Số dòng lọc" : txt_SodongFilter.Bounds = New Rectangle(290, 75, 100, 20) : txt_SodongFilter.ReadOnly = True
        RowsLabel.Location = New Point(10, 106) : RowsLabel.Text = "Đã thay" : ReplaceRowsEdit.Bounds = New Rectangle(110, 103, 80, 20) : ReplaceRowsEdit.ReadOnly = True
        ReplaceRowLabel.Location = New Point(200, 106) : ReplaceRowLabel.Text = "dòng"
        SettingsGroup.Controls.AddRange(New Control() {FilterLabel, txtBTTHAY, VietnameseCheck, TotalLabel, TotalRowsEdit, CountLabel, txt_SodongFilter, RowsLabel, ReplaceRowsEdit, ReplaceRowLabel})
        OkButton.Bounds = New Rectangle(242, 206, 80, 26) : OkButton.Text = "Thay thế"
        ExitButton.Bounds = New Rectangle(332, 206, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(424, 244)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Thay thế dữ liệu bảng"
        Controls.AddRange(New Control() {TableLabel, ReplaceTableLabel, ColumnLabel, ReplaceColumnLabel, SettingsGroup, OkButton, ExitButton})
        Name = "TableReplaceForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents TableLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReplaceTableLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReplaceColumnLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReplaceRowLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SettingsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtBTTHAY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ColumnLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VietnameseCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RowsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReplaceRowsEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_SodongFilter As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalRowsEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CountLabel As DevExpress.XtraEditors.LabelControl
End Class
