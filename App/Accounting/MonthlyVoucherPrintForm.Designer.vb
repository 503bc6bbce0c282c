Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports App
Namespace Global.Accounting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonthlyVoucherPrintForm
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
        PrintMultipleMonthsCheck = New CheckEdit()
        FromMonthLabel = New LabelControl()
        FromMonthEdit = New ComboBoxEdit()
        ToMonthLabel = New LabelControl()
        ToMonthEdit = New ComboBoxEdit()
        VoucherDateLabel = New LabelControl()
        VoucherDateEdit = New TextEdit()
        OptionsGroup = New GroupControl()
        ProjectCheck = New CheckEdit()
        ProjectGroupLabel = New LabelControl()
        ProjectGroupLookUp = New GridLookUpEdit()
        ProjectGroupView = New GridView()
        PrintAllProjectGroupsCheck = New CheckEdit()
        ContractLabel = New LabelControl()
        ContractLookUp = New GridLookUpEdit()
        ContractView = New GridView()
        PrintAllContractsCheck = New CheckEdit()
        ThisYearOnlyCheck = New CheckEdit()
        CompletedOnlyCheck = New CheckEdit()
        TemplateGroup = New GroupControl()
        TemplateOptions = New RadioGroup()
        ProgressBar = New ProgressBarControl()
        OkButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "BẢNG KÊ CHỨNG TỪ"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        MainGroup.Bounds = New Rectangle(12, 36, 470, 84)
        MainGroup.Text = "Thời gian"
        MainGroup.Controls.AddRange(New Control() {MonthLabel, MonthEdit, PrintMultipleMonthsCheck, FromMonthLabel, FromMonthEdit, ToMonthLabel, ToMonthEdit, VoucherDateLabel, VoucherDateEdit})
        MonthLabel.Location = New Point(10, 28)
        MonthLabel.Text = "Tháng"
        MonthEdit.Bounds = New Rectangle(70, 25, 60, 20)
        MonthEdit.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        PrintMultipleMonthsCheck.Bounds = New Rectangle(145, 26, 120, 20)
        PrintMultipleMonthsCheck.Text = "In nhiều tháng"
        FromMonthLabel.Location = New Point(275, 28)
        FromMonthLabel.Text = "Từ"
        FromMonthEdit.Bounds = New Rectangle(300, 25, 60, 20)
        FromMonthEdit.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        ToMonthLabel.Location = New Point(370, 28)
        ToMonthLabel.Text = "Đến"
        ToMonthEdit.Bounds = New Rectangle(400, 25, 60, 20)
        ToMonthEdit.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        VoucherDateLabel.Location = New Point(10, 56)
        VoucherDateLabel.Text = "Ngày in"
        VoucherDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        OptionsGroup.Bounds = New Rectangle(12, 126, 470, 110)
        OptionsGroup.Text = "Lọc"
        OptionsGroup.Controls.AddRange(New Control() {ProjectCheck, ProjectGroupLabel, ProjectGroupLookUp, PrintAllProjectGroupsCheck, ContractLabel, ContractLookUp, PrintAllContractsCheck, ThisYearOnlyCheck, CompletedOnlyCheck})
        ProjectCheck.Bounds = New Rectangle(10, 22, 200, 20)
        ProjectCheck.Text = "Lọc theo vụ việc"
        ProjectGroupLabel.Location = New Point(10, 50)
        ProjectGroupLabel.Text = "Vụ việc"
        ProjectGroupLookUp.Bounds = New Rectangle(70, 47, 150, 20)
        ProjectGroupLookUp.Properties.View = ProjectGroupView
        PrintAllProjectGroupsCheck.Bounds = New Rectangle(230, 47, 110, 20)
        PrintAllProjectGroupsCheck.Text = "Tất cả vụ việc"
        ContractLabel.Location = New Point(10, 78)
        ContractLabel.Text = "Hợp đồng"
        ContractLookUp.Bounds = New Rectangle(70, 75, 150, 20)
        ContractLookUp.Properties.View = ContractView
        PrintAllContractsCheck.Bounds = New Rectangle(230, 75, 110, 20)
        PrintAllContractsCheck.Text = "Tất cả hợp đồng"
        ThisYearOnlyCheck.Bounds = New Rectangle(350, 47, 115, 20)
        ThisYearOnlyCheck.Text = "Chỉ năm nay"
        CompletedOnlyCheck.Bounds = New Rectangle(350, 75, 115, 20)
        CompletedOnlyCheck.Text = "Đã hoàn thành"
        TemplateGroup.Bounds = New Rectangle(12, 242, 470, 50)
        TemplateGroup.Text = "Mẫu in"
        TemplateGroup.Controls.Add(TemplateOptions)
        TemplateOptions.Bounds = New Rectangle(8, 20, 454, 24)
        TemplateOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Xem báo cáo"), New RadioGroupItem(1, "Xuất Excel")})
        ProgressBar.Bounds = New Rectangle(12, 300, 470, 14)
        OkButton.Bounds = New Rectangle(312, 322, 80, 26)
        OkButton.Text = "In"
        ExitButton.Bounds = New Rectangle(402, 322, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(494, 360)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Bảng kê chứng từ"
        Controls.AddRange(New Control() {TitleLabel, MainGroup, OptionsGroup, TemplateGroup, ProgressBar, OkButton, ExitButton})
        Name = "MonthlyVoucherPrintForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub


    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TemplateOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TemplateGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents VoucherDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ToMonthEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ToMonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromMonthEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromMonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProjectGroupLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintMultipleMonthsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProjectCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProjectGroupLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ProjectGroupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ThisYearOnlyCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CompletedOnlyCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ContractLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ContractView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ContractLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintAllProjectGroupsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllContractsCheck As DevExpress.XtraEditors.CheckEdit
End Class
End Namespace
