Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LedgerPrintForm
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
        SectionTitleLabel = New LabelControl() : GroupFilter = New GroupControl() : DatabaseListLabel = New LabelControl() : MonthCombo = New ComboBoxEdit()
        FirstLabel = New LabelControl() : FromDateEdit = New TextEdit() : VoucherDateLabel = New LabelControl() : ToDateEdit = New TextEdit()
        NumberRangeLabel = New LabelControl() : FromNumberEdit = New TextEdit() : ToNumberLabel = New LabelControl() : ToNumberEdit = New TextEdit()
        AccountCodeLabel = New LabelControl() : CategoryLookup = New GridLookUpEdit() : CategoryLookupView = New GridView()
        PrintProgress = New ProgressBarControl() : PrintButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        SectionTitleLabel.Location = New Point(12, 10) : SectionTitleLabel.Text = "SỔ THEO SỐ CHỨNG TỪ" : SectionTitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupFilter.Bounds = New Rectangle(12, 36, 456, 56) : GroupFilter.Text = "Thời gian"
        GroupFilter.Controls.AddRange(New Control() {DatabaseListLabel, MonthCombo, FirstLabel, FromDateEdit, VoucherDateLabel, ToDateEdit})
        DatabaseListLabel.Location = New Point(10, 28) : DatabaseListLabel.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(60, 25, 60, 20) : MonthCombo.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        FirstLabel.Location = New Point(135, 28) : FirstLabel.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(190, 25, 90, 20)
        VoucherDateLabel.Location = New Point(295, 28) : VoucherDateLabel.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(355, 25, 90, 20)
        AccountCodeLabel.Location = New Point(22, 106) : AccountCodeLabel.Text = "Loại chứng từ"
        CategoryLookup.Bounds = New Rectangle(120, 103, 120, 20) : CategoryLookup.Properties.View = CategoryLookupView
        NumberRangeLabel.Location = New Point(22, 132) : NumberRangeLabel.Text = "Từ số"
        FromNumberEdit.Bounds = New Rectangle(120, 129, 90, 20)
        ToNumberLabel.Location = New Point(225, 132) : ToNumberLabel.Text = "Đến số"
        ToNumberEdit.Bounds = New Rectangle(280, 129, 90, 20)
        PrintProgress.Bounds = New Rectangle(12, 160, 456, 14)
        PrintButton.Bounds = New Rectangle(298, 184, 80, 26) : PrintButton.Text = "In"
        ExitButton.Bounds = New Rectangle(388, 184, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(480, 222) : KeyPreview = True : StartPosition = FormStartPosition.CenterScreen : Text = "Sổ theo số chứng từ" : Name = "LedgerPrintForm"
        Controls.AddRange(New Control() {SectionTitleLabel, GroupFilter, AccountCodeLabel, CategoryLookup, NumberRangeLabel, FromNumberEdit, ToNumberLabel, ToNumberEdit, PrintProgress, PrintButton, ExitButton})
        ResumeLayout(False) : PerformLayout()
    End Sub

    Friend WithEvents GroupFilter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SectionTitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintProgress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents NumberRangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CategoryLookupView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
