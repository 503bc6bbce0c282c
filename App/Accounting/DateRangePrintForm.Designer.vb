Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports App
Namespace Global.Accounting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateRangePrintForm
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
        TitleLabel = New LabelControl()
        MainGroup = New GroupControl()
        MonthLabel = New LabelControl()
        MonthEdit = New ComboBoxEdit()
        FromDateLabel = New LabelControl()
        FromDateEdit = New TextEdit()
        ToDateLabel = New LabelControl()
        ToDateEdit = New TextEdit()
        VoucherDateLabel = New LabelControl()
        VoucherDateEdit = New TextEdit()
        ProgressBar = New ProgressBarControl()
        OkButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "SỔ KẾ TOÁN THEO KHOẢNG NGÀY"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        MainGroup.Bounds = New Rectangle(12, 36, 470, 84)
        MainGroup.Text = "Thời gian"
        MainGroup.Controls.AddRange(New Control() {MonthLabel, MonthEdit, FromDateLabel, FromDateEdit, ToDateLabel, ToDateEdit, VoucherDateLabel, VoucherDateEdit})
        MonthLabel.Location = New Point(10, 28)
        MonthLabel.Text = "Tháng"
        MonthEdit.Bounds = New Rectangle(70, 25, 60, 20)
        MonthEdit.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        FromDateLabel.Location = New Point(145, 28)
        FromDateLabel.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        ToDateLabel.Location = New Point(305, 28)
        ToDateLabel.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        VoucherDateLabel.Location = New Point(10, 56)
        VoucherDateLabel.Text = "Ngày in"
        VoucherDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        ProgressBar.Bounds = New Rectangle(12, 128, 470, 14)
        OkButton.Bounds = New Rectangle(312, 150, 80, 26)
        OkButton.Text = "In"
        ExitButton.Bounds = New Rectangle(402, 150, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(494, 188)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ kế toán theo khoảng ngày"
        Controls.AddRange(New Control() {TitleLabel, MainGroup, ProgressBar, OkButton, ExitButton})
        Name = "DateRangePrintForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub


    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
End Class
End Namespace
