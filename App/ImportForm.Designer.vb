Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportForm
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

    Friend WithEvents SourceGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FileTypeOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TableGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PathTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowsePathButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TableNameTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Txttendatabase As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TableInfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AppendTypeOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ListGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TargetListBox As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents ListBox1 As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ProgressLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDuongdan As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UseExistingTableCheck As DevExpress.XtraEditors.CheckEdit
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New LabelControl() : SourceGroup = New GroupControl() : FileTypeOption = New RadioGroup() : lblDuongdan = New LabelControl() : PathTextBox = New TextEdit() : BrowsePathButton = New SimpleButton()
        TableGroup = New GroupControl() : TableInfoLabel = New LabelControl() : TableNameTextBox = New TextEdit() : DatabaseNameLabel = New LabelControl() : Txttendatabase = New TextEdit() : UseExistingTableCheck = New CheckEdit()
        OptionsGroup = New GroupControl() : AppendTypeOption = New RadioGroup() : ListGroup = New GroupControl() : ListBox1 = New ListBoxControl() : TargetListBox = New ListBoxControl()
        ProgressBar = New ProgressBarControl() : ProgressLabel = New LabelControl() : OkButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 8, 400, 22) : TitleLabel.Text = "NHẬP DỮ LIỆU TỪ TỆP" : TitleLabel.Font = New Font("Tahoma", 11!, FontStyle.Bold)
        SourceGroup.Bounds = New Rectangle(12, 36, 460, 76) : SourceGroup.Text = "Tệp nguồn"
        SourceGroup.Controls.AddRange(New Control() {FileTypeOption, lblDuongdan, PathTextBox, BrowsePathButton})
        FileTypeOption.Bounds = New Rectangle(8, 18, 440, 22)
        FileTypeOption.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Văn bản (tab)"), New RadioGroupItem(1, "CSV (dấu phẩy)"), New RadioGroupItem(2, "XML")})
        FileTypeOption.SelectedIndex = 0
        lblDuongdan.Bounds = New Rectangle(10, 48, 70, 18) : lblDuongdan.Text = "Đường dẫn"
        PathTextBox.Bounds = New Rectangle(85, 45, 320, 21) : BrowsePathButton.Bounds = New Rectangle(410, 44, 38, 23) : BrowsePathButton.Text = "..."
        TableGroup.Bounds = New Rectangle(12, 116, 300, 100) : TableGroup.Text = "Bảng nhận"
        TableGroup.Controls.AddRange(New Control() {TableInfoLabel, TableNameTextBox, DatabaseNameLabel, Txttendatabase, UseExistingTableCheck})
        TableInfoLabel.Bounds = New Rectangle(10, 23, 80, 18) : TableInfoLabel.Text = "Tên bảng" : TableNameTextBox.Bounds = New Rectangle(95, 20, 195, 21)
        DatabaseNameLabel.Bounds = New Rectangle(10, 49, 80, 18) : DatabaseNameLabel.Text = "Cơ sở dữ liệu" : Txttendatabase.Bounds = New Rectangle(95, 46, 195, 21)
        UseExistingTableCheck.Bounds = New Rectangle(95, 72, 195, 20) : UseExistingTableCheck.Text = "Bảng đã có (không tạo lại)"
        OptionsGroup.Bounds = New Rectangle(318, 116, 154, 100) : OptionsGroup.Text = "Dữ liệu cũ của bảng"
        OptionsGroup.Controls.Add(AppendTypeOption)
        AppendTypeOption.Bounds = New Rectangle(8, 22, 138, 72) : AppendTypeOption.Enabled = False
        AppendTypeOption.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Xoá trước khi nhập"), New RadioGroupItem(1, "Giữ, nối thêm")})
        AppendTypeOption.SelectedIndex = 0
        ListGroup.Bounds = New Rectangle(12, 220, 460, 150) : ListGroup.Text = "Câu hỏi mã hoá (Delete: bỏ câu hỏi)"
        ListGroup.Controls.AddRange(New Control() {ListBox1, TargetListBox})
        ListBox1.Bounds = New Rectangle(8, 20, 217, 120) : TargetListBox.Bounds = New Rectangle(233, 20, 217, 120)
        ProgressBar.Bounds = New Rectangle(12, 376, 460, 14) : ProgressLabel.Bounds = New Rectangle(12, 398, 200, 18)
        OkButton.Bounds = New Rectangle(302, 394, 80, 26) : OkButton.Text = "Thực hiện" : ExitButton.Bounds = New Rectangle(392, 394, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(484, 430)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Nhập dữ liệu từ tệp"
        Controls.AddRange(New Control() {TitleLabel, SourceGroup, TableGroup, OptionsGroup, ListGroup, ProgressBar, ProgressLabel, OkButton, ExitButton})
        Name = "ImportForm"
        ResumeLayout(False)
    End Sub
End Class
