Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoucherPrintForm2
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
        LabelNote1 = New LabelControl() : GroupFilter = New GroupControl() : DatabaseListLabel = New LabelControl() : MonthComboBox = New ComboBoxEdit()
        LabelNote8 = New LabelControl() : FromDateEdit = New TextEdit() : VoucherDateLabel = New LabelControl() : ToDateEdit = New TextEdit()
        AccountCodeLabel = New LabelControl() : VoucherTypeLookup = New GridLookUpEdit() : VoucherTypeView = New GridView()
        GroupNumberRange = New GroupControl() : LabelNote6 = New LabelControl() : FromNumberEdit = New TextEdit() : LabelNote4 = New LabelControl() : ToNumberEdit = New TextEdit()
        GroupOutput = New GroupControl() : PrintChoiceGroup = New RadioGroup() : PrintSignerCheck = New CheckEdit() : PrintWarehouseCheck = New CheckEdit()
        PrintProgress = New ProgressBarControl() : PrintButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        LabelNote1.Location = New Point(12, 10) : LabelNote1.Text = "BẢNG KÊ CHỨNG TỪ CÔNG NỢ" : LabelNote1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupFilter.Bounds = New Rectangle(12, 36, 456, 56) : GroupFilter.Text = "Thời gian"
        GroupFilter.Controls.AddRange(New Control() {DatabaseListLabel, MonthComboBox, LabelNote8, FromDateEdit, VoucherDateLabel, ToDateEdit})
        DatabaseListLabel.Location = New Point(10, 28) : DatabaseListLabel.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(60, 25, 60, 20) : MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        LabelNote8.Location = New Point(135, 28) : LabelNote8.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(190, 25, 90, 20)
        VoucherDateLabel.Location = New Point(295, 28) : VoucherDateLabel.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(355, 25, 90, 20)
        AccountCodeLabel.Location = New Point(22, 106) : AccountCodeLabel.Text = "Loại chứng từ"
        VoucherTypeLookup.Bounds = New Rectangle(120, 103, 120, 20) : VoucherTypeLookup.Properties.View = VoucherTypeView
        GroupNumberRange.Bounds = New Rectangle(12, 132, 456, 56) : GroupNumberRange.Text = "Số chứng từ"
        GroupNumberRange.Controls.AddRange(New Control() {LabelNote6, FromNumberEdit, LabelNote4, ToNumberEdit})
        LabelNote6.Location = New Point(10, 28) : LabelNote6.Text = "Từ số"
        FromNumberEdit.Bounds = New Rectangle(60, 25, 90, 20)
        LabelNote4.Location = New Point(170, 28) : LabelNote4.Text = "Đến số"
        ToNumberEdit.Bounds = New Rectangle(225, 25, 90, 20)
        GroupOutput.Bounds = New Rectangle(12, 194, 456, 74) : GroupOutput.Text = "In ra"
        GroupOutput.Controls.AddRange(New Control() {PrintChoiceGroup, PrintSignerCheck, PrintWarehouseCheck})
        PrintChoiceGroup.Bounds = New Rectangle(8, 22, 200, 46) : PrintChoiceGroup.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Màn hình"), New RadioGroupItem(1, "Excel")})
        PrintSignerCheck.Bounds = New Rectangle(230, 24, 200, 20) : PrintSignerCheck.Text = "In người lập"
        PrintWarehouseCheck.Bounds = New Rectangle(230, 46, 200, 20) : PrintWarehouseCheck.Text = "In mã kho"
        PrintProgress.Bounds = New Rectangle(12, 276, 456, 14)
        PrintButton.Bounds = New Rectangle(298, 298, 80, 26) : PrintButton.Text = "In"
        ExitButton.Bounds = New Rectangle(388, 298, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(480, 336) : KeyPreview = True : StartPosition = FormStartPosition.CenterScreen : Text = "Bảng kê chứng từ công nợ" : Name = "VoucherPrintForm2"
        Controls.AddRange(New Control() {LabelNote1, GroupFilter, AccountCodeLabel, VoucherTypeLookup, GroupNumberRange, GroupOutput, PrintProgress, PrintButton, ExitButton})
        ResumeLayout(False) : PerformLayout()
    End Sub

    Friend WithEvents GroupOutput As DevExpress.XtraEditors.GroupControl
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelNote8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintChoiceGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelNote1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintProgress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelNote4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelNote6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupNumberRange As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintSignerCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherTypeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents VoucherTypeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrintWarehouseCheck As DevExpress.XtraEditors.CheckEdit
End Class
