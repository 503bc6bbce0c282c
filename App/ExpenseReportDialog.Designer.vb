Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExpenseReportDialog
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
        OptionsGroup = New GroupControl() : DatabaseLabel = New LabelControl() : MonthComboBox = New ComboBoxEdit() : PeriodLabel = New LabelControl()
        FromDateTextBox = New TextEdit() : LabelControl8 = New LabelControl() : ToDateTextBox = New TextEdit() : DateLabel = New LabelControl()
        StageTextBox = New TextEdit() : DetailLabel = New LabelControl() : ExpenseLookUp = New GridLookUpEdit() : Txt_TK_CP_View = New GridView()
        StatusLabel = New LabelControl() : ProgressBar = New ProgressBarControl() : OkButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        OptionsGroup.Bounds = New Rectangle(12, 12, 476, 84)
        OptionsGroup.Text = "Thời gian"
        OptionsGroup.Controls.AddRange(New Control() {DatabaseLabel, MonthComboBox, PeriodLabel, FromDateTextBox, LabelControl8, ToDateTextBox, DateLabel, StageTextBox})
        DatabaseLabel.Location = New Point(10, 28)
        DatabaseLabel.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(70, 25, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        PeriodLabel.Location = New Point(145, 28)
        PeriodLabel.Text = "Từ ngày"
        FromDateTextBox.Bounds = New Rectangle(200, 25, 90, 20)
        LabelControl8.Location = New Point(305, 28)
        LabelControl8.Text = "Đến ngày"
        ToDateTextBox.Bounds = New Rectangle(365, 25, 90, 20)
        DateLabel.Location = New Point(10, 56)
        DateLabel.Text = "Giai đoạn"
        StageTextBox.Bounds = New Rectangle(70, 53, 90, 20)
        DetailLabel.Location = New Point(22, 110)
        DetailLabel.Text = "TK chi phí"
        ExpenseLookUp.Bounds = New Rectangle(100, 107, 150, 20)
        ExpenseLookUp.Properties.View = Txt_TK_CP_View
        StatusLabel.Location = New Point(12, 140)
        ProgressBar.Bounds = New Rectangle(12, 158, 476, 14)
        OkButton.Bounds = New Rectangle(318, 182, 80, 26)
        OkButton.Text = "In"
        ExitButton.Bounds = New Rectangle(408, 182, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(500, 220)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Báo cáo chi phí"
        Controls.AddRange(New Control() {OptionsGroup, DetailLabel, ExpenseLookUp, StatusLabel, ProgressBar, OkButton, ExitButton})
        Name = "ExpenseReportDialog"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DetailLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents StageTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromDateTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExpenseLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Txt_TK_CP_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
End Class
