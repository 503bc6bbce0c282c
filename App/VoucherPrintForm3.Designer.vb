Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoucherPrintForm3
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        SubtitleLabel = New LabelControl() : ParametersGroup = New GroupControl() : lbl_List_Database = New LabelControl() : MonthComboBox = New ComboBoxEdit()
        FromDateLabel = New LabelControl() : FromDateEdit = New TextEdit() : DetailLabel = New LabelControl() : ToDateEdit = New TextEdit()
        VoucherDateLabel = New LabelControl() : PrintDateEdit = New TextEdit() : PrintAllCheck = New CheckEdit() : AccessFileLabel = New LabelControl()
        AccessFileEdit = New TextEdit() : Cmd_Chon_File_Access = New SimpleButton() : ProgressBar = New ProgressBarControl() : PrintButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        SubtitleLabel.Location = New Point(12, 10)
        SubtitleLabel.Text = "SAO DỮ LIỆU SANG TỆP ACCESS"
        SubtitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        ParametersGroup.Bounds = New Rectangle(12, 36, 476, 84)
        ParametersGroup.Text = "Thời gian"
        ParametersGroup.Controls.AddRange(New Control() {lbl_List_Database, MonthComboBox, FromDateLabel, FromDateEdit, DetailLabel, ToDateEdit, VoucherDateLabel, PrintDateEdit, PrintAllCheck})
        lbl_List_Database.Location = New Point(10, 28)
        lbl_List_Database.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(70, 25, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        FromDateLabel.Location = New Point(145, 28)
        FromDateLabel.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        DetailLabel.Location = New Point(305, 28)
        DetailLabel.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        VoucherDateLabel.Location = New Point(10, 56)
        VoucherDateLabel.Text = "Ngày in"
        PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        PrintAllCheck.Bounds = New Rectangle(200, 53, 120, 20)
        PrintAllCheck.Text = "In tất cả"
        AccessFileLabel.Location = New Point(12, 132)
        AccessFileLabel.Text = "Tệp Access"
        AccessFileEdit.Bounds = New Rectangle(90, 129, 310, 20)
        Cmd_Chon_File_Access.Bounds = New Rectangle(408, 127, 80, 24)
        Cmd_Chon_File_Access.Text = "..."
        ProgressBar.Bounds = New Rectangle(12, 160, 476, 14)
        PrintButton.Bounds = New Rectangle(318, 184, 80, 26)
        PrintButton.Text = "Thực hiện"
        ExitButton.Bounds = New Rectangle(408, 184, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(500, 222)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ chi phí từ tệp Access"
        Controls.AddRange(New Control() {SubtitleLabel, ParametersGroup, AccessFileLabel, AccessFileEdit, Cmd_Chon_File_Access, ProgressBar, PrintButton, ExitButton})
        Name = "VoucherPrintForm3"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents ParametersGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SubtitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DetailLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents Cmd_Chon_File_Access As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccessFileEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccessFileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintAllCheck As DevExpress.XtraEditors.CheckEdit
End Class
