Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ExcelImportForm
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

    Friend WithEvents PathLabel As System.Windows.Forms.Label
    Friend WithEvents TableHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents WorkbookLabel As System.Windows.Forms.Label
    Friend WithEvents WorksheetLabel As System.Windows.Forms.Label
    Friend WithEvents SourceLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents GoodsColumnLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents ImportProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents FileGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UpdateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PathTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WorkbookTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ResultColumnTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchColumn3TextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchColumn2TextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchColumn1TextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents ListLabel As System.Windows.Forms.Label
    Friend WithEvents ListSheetsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents WorksheetComboBox As DevExpress.XtraEditors.ComboBoxEdit
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New Label() : CaptionLabel = New LabelControl() : FileGroup = New GroupControl() : PathLabel = New Label() : PathTextBox = New TextEdit() : BrowseButton = New SimpleButton()
        WorkbookLabel = New Label() : WorkbookTextBox = New TextEdit() : WorksheetLabel = New Label() : WorksheetComboBox = New ComboBoxEdit() : ListSheetsButton = New SimpleButton() : ListLabel = New Label()
        TableHeaderLabel = New Label() : SourceLabel = New Label() : SearchColumn1TextBox = New TextEdit() : SearchColumn2TextBox = New TextEdit() : SearchColumn3TextBox = New TextEdit()
        GoodsColumnLabel = New Label() : ResultColumnTextBox = New TextEdit() : DetailLabel = New LabelControl() : CountLabel = New Label() : StatusLabel = New Label()
        ImportProgressBar = New UltraProgressBar() : UpdateButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 8, 460, 24)
        TitleLabel.Text = "NHẬP DỮ LIỆU TỪ EXCEL"
        TitleLabel.Font = New Font("Tahoma", 11!, FontStyle.Bold)
        CaptionLabel.Bounds = New Rectangle(12, 34, 460, 18)
        CaptionLabel.Text = "Dòng 1 của sheet là tên cột; dòng trùng khóa được cập nhật, dòng mới được thêm"
        FileGroup.Bounds = New Rectangle(12, 56, 460, 112)
        FileGroup.Text = "Tệp Excel (SpreadsheetML)"
        FileGroup.Controls.AddRange(New Control() {PathLabel, PathTextBox, BrowseButton, WorkbookLabel, WorkbookTextBox, WorksheetLabel, WorksheetComboBox, ListSheetsButton, ListLabel})
        PathLabel.Bounds = New Rectangle(10, 25, 80, 18)
        PathLabel.Text = "Đường dẫn"
        PathTextBox.Bounds = New Rectangle(95, 22, 310, 21)
        BrowseButton.Bounds = New Rectangle(412, 21, 36, 23)
        BrowseButton.Text = "..."
        WorkbookLabel.Bounds = New Rectangle(10, 53, 80, 18)
        WorkbookLabel.Text = "Tệp"
        WorkbookTextBox.Bounds = New Rectangle(95, 50, 310, 21)
        WorkbookTextBox.ReadOnly = True
        WorksheetLabel.Bounds = New Rectangle(10, 81, 80, 18)
        WorksheetLabel.Text = "Sheet"
        WorksheetComboBox.Bounds = New Rectangle(95, 78, 150, 21)
        ListSheetsButton.Bounds = New Rectangle(250, 77, 80, 23)
        ListSheetsButton.Text = "Liệt kê"
        ListLabel.Bounds = New Rectangle(336, 81, 112, 18)
        TableHeaderLabel.Bounds = New Rectangle(12, 176, 460, 18)
        SourceLabel.Bounds = New Rectangle(12, 202, 100, 18)
        SourceLabel.Text = "Cột khóa"
        SearchColumn1TextBox.Bounds = New Rectangle(115, 199, 110, 21)
        SearchColumn2TextBox.Bounds = New Rectangle(235, 199, 110, 21)
        SearchColumn3TextBox.Bounds = New Rectangle(355, 199, 110, 21)
        GoodsColumnLabel.Bounds = New Rectangle(12, 230, 100, 18)
        GoodsColumnLabel.Text = "Cột cập nhật"
        ResultColumnTextBox.Bounds = New Rectangle(115, 227, 110, 21)
        DetailLabel.Bounds = New Rectangle(235, 230, 230, 18)
        DetailLabel.Text = "(trống: mọi cột của sheet)"
        CountLabel.Bounds = New Rectangle(12, 256, 200, 18)
        StatusLabel.Bounds = New Rectangle(212, 256, 260, 18)
        ImportProgressBar.Bounds = New Rectangle(12, 278, 460, 14)
        UpdateButton.Bounds = New Rectangle(302, 300, 80, 26)
        UpdateButton.Text = "Cập nhật"
        ExitButton.Bounds = New Rectangle(392, 300, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(484, 336)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Nhập dữ liệu từ Excel"
        Controls.AddRange(New Control() {TitleLabel, CaptionLabel, FileGroup, TableHeaderLabel, SourceLabel, SearchColumn1TextBox, SearchColumn2TextBox, SearchColumn3TextBox, GoodsColumnLabel, ResultColumnTextBox, DetailLabel, CountLabel, StatusLabel, ImportProgressBar, UpdateButton, ExitButton})
        Name = "ExcelImportForm"
        ResumeLayout(False)
    End Sub
End Class
