Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExcelExportForm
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
        TitleLabel = New LabelControl() : MonthLabel = New LabelControl() : MonthComboBox = New ComboBoxEdit() : StageLabel = New LabelControl()
        StageComboBox = New ComboBoxEdit() : GroupControl1 = New GroupControl() : TemplateRadioGroup = New RadioGroup() : OptionsGroup = New GroupControl()
        CodeLabel = New LabelControl() : CategoryLookUp = New GridLookUpEdit() : CboMatp_View = New GridView() : UnitLabel = New LabelControl() : NameTextBox = New TextEdit()
        OriginalCodeLabel = New LabelControl() : CboMatp_Goc = New GridLookUpEdit() : OriginalCategoryView = New GridView() : OriginalUnitLabel = New LabelControl()
        OriginalNameTextBox = New TextEdit() : MergeCheckBox = New CheckEdit() : ChargeCheckBox = New CheckEdit() : ListButton = New SimpleButton()
        ProgressBar = New ProgressBarControl() : PrintButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "DOANH THU RA EXCEL"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        MonthLabel.Location = New Point(12, 42)
        MonthLabel.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(60, 39, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        StageLabel.Location = New Point(140, 42)
        StageLabel.Text = "Giai đoạn"
        StageComboBox.Bounds = New Rectangle(200, 39, 100, 20)
        StageComboBox.Properties.Items.AddRange(New Object() {"Tháng", "Quý", "Năm"})
        GroupControl1.Bounds = New Rectangle(12, 66, 470, 48)
        GroupControl1.Text = "Mẫu"
        GroupControl1.Controls.Add(TemplateRadioGroup)
        TemplateRadioGroup.Bounds = New Rectangle(8, 20, 454, 24)
        TemplateRadioGroup.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Chi tiết"), New RadioGroupItem(1, "Tổng hợp theo khách hàng")})
        OptionsGroup.Bounds = New Rectangle(12, 120, 470, 110)
        OptionsGroup.Text = "Mặt hàng"
        OptionsGroup.Controls.AddRange(New Control() {CodeLabel, CategoryLookUp, UnitLabel, NameTextBox, OriginalCodeLabel, CboMatp_Goc, OriginalUnitLabel, OriginalNameTextBox, MergeCheckBox, ChargeCheckBox, ListButton})
        CodeLabel.Location = New Point(10, 28)
        CodeLabel.Text = "Mã hàng"
        CategoryLookUp.Bounds = New Rectangle(80, 25, 100, 20)
        CategoryLookUp.Properties.View = CboMatp_View
        UnitLabel.Location = New Point(190, 28)
        UnitLabel.Text = "Tên"
        NameTextBox.Bounds = New Rectangle(220, 25, 240, 20)
        OriginalCodeLabel.Location = New Point(10, 56)
        OriginalCodeLabel.Text = "Mã gốc"
        CboMatp_Goc.Bounds = New Rectangle(80, 53, 100, 20)
        CboMatp_Goc.Properties.View = OriginalCategoryView
        OriginalUnitLabel.Location = New Point(190, 56)
        OriginalUnitLabel.Text = "Tên"
        OriginalNameTextBox.Bounds = New Rectangle(220, 53, 240, 20)
        MergeCheckBox.Bounds = New Rectangle(10, 82, 150, 20)
        MergeCheckBox.Text = "Gộp mã gốc"
        ChargeCheckBox.Bounds = New Rectangle(170, 82, 150, 20)
        ChargeCheckBox.Text = "Tính phí"
        ListButton.Bounds = New Rectangle(380, 80, 80, 24)
        ListButton.Text = "Danh sách"
        ProgressBar.Bounds = New Rectangle(12, 238, 470, 14)
        PrintButton.Bounds = New Rectangle(312, 260, 80, 26)
        PrintButton.Text = "Xuất Excel"
        ExitButton.Bounds = New Rectangle(402, 260, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(494, 296)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Doanh thu ra Excel"
        Controls.AddRange(New Control() {TitleLabel, MonthLabel, MonthComboBox, StageLabel, StageComboBox, GroupControl1, OptionsGroup, ProgressBar, PrintButton, ExitButton})
        Name = "ExcelExportForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub


    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TemplateRadioGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CategoryLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CboMatp_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OriginalCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OriginalUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OriginalNameTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CboMatp_Goc As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents OriginalCategoryView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ChargeCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StageComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents StageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MergeCheckBox As DevExpress.XtraEditors.CheckEdit
End Class
