Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoucherPrintForm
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
        HeaderLabel = New LabelControl()
        CriteriaGroup = New GroupControl()
        DatabaseListLabel = New LabelControl()
        MonthComboBox = New ComboBoxEdit()
        FromDateLabel = New LabelControl()
        txt_tu_ngay = New TextEdit()
        VoucherDateLabel = New LabelControl()
        ToDateEdit = New TextEdit()
        AccountCodeLabel = New LabelControl()
        CategoryLookUp = New GridLookUpEdit()
        txt_Lctg_View = New GridView()
        NoteLabel = New LabelControl()
        VoucherNumberEdit = New TextEdit()
        PrintDescriptionCheck = New CheckEdit()
        GroupControl5 = New GroupControl()
        TemplateRadioGroup = New RadioGroup()
        ProgressBar = New ProgressBarControl()
        PrintButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        HeaderLabel.Location = New Point(12, 10)
        HeaderLabel.Text = "SỔ QUẢN LÝ HẠN MỨC TỰ CHI"
        HeaderLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        CriteriaGroup.Bounds = New Rectangle(12, 36, 470, 112)
        CriteriaGroup.Text = "Điều kiện"
        CriteriaGroup.Controls.AddRange(New Control() {DatabaseListLabel, MonthComboBox, FromDateLabel, txt_tu_ngay, VoucherDateLabel, ToDateEdit, AccountCodeLabel, CategoryLookUp, NoteLabel, VoucherNumberEdit, PrintDescriptionCheck})
        DatabaseListLabel.Location = New Point(10, 28)
        DatabaseListLabel.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(70, 25, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        FromDateLabel.Location = New Point(145, 28)
        FromDateLabel.Text = "Từ ngày"
        txt_tu_ngay.Bounds = New Rectangle(200, 25, 90, 20)
        VoucherDateLabel.Location = New Point(305, 28)
        VoucherDateLabel.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        AccountCodeLabel.Location = New Point(10, 56)
        AccountCodeLabel.Text = "Tài khoản"
        CategoryLookUp.Bounds = New Rectangle(70, 53, 150, 20)
        CategoryLookUp.Properties.View = txt_Lctg_View
        NoteLabel.Location = New Point(240, 56)
        NoteLabel.Text = "Số chứng từ"
        VoucherNumberEdit.Bounds = New Rectangle(320, 53, 135, 20)
        PrintDescriptionCheck.Bounds = New Rectangle(10, 82, 220, 20)
        PrintDescriptionCheck.Text = "In diễn giải"
        GroupControl5.Bounds = New Rectangle(12, 154, 470, 50)
        GroupControl5.Text = "Mẫu in"
        GroupControl5.Controls.Add(TemplateRadioGroup)
        TemplateRadioGroup.Bounds = New Rectangle(8, 20, 454, 24)
        TemplateRadioGroup.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Xem báo cáo"), New RadioGroupItem(1, "Xuất Excel")})
        ProgressBar.Bounds = New Rectangle(12, 212, 470, 14)
        PrintButton.Bounds = New Rectangle(312, 234, 80, 26)
        PrintButton.Text = "In"
        ExitButton.Bounds = New Rectangle(402, 234, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(494, 272)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ quản lý hạn mức tự chi"
        Controls.AddRange(New Control() {HeaderLabel, CriteriaGroup, GroupControl5, ProgressBar, PrintButton, ExitButton})
        Name = "VoucherPrintForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub


    Friend WithEvents CriteriaGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Lctg_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FromDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrintDescriptionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TemplateRadioGroup As DevExpress.XtraEditors.RadioGroup
End Class
