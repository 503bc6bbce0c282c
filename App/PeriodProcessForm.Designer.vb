Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PeriodProcessForm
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
        TitleLabel = New LabelControl() : PeriodGroup = New GroupControl() : MonthLabel = New LabelControl() : MonthCombo = New ComboBoxEdit() : FromDateLabel = New LabelControl()
        FromDateEdit = New TextEdit() : ToDateLabel = New LabelControl() : ToDateEdit = New TextEdit() : CurrencyGroup = New GroupControl() : CurrencyRadio = New RadioGroup()
        Account154Check = New CheckEdit() : AccountGridView = New DevExpress.XtraGrid.Views.Grid.GridView() : ResultLabel = New LabelControl() : ResultEdit = New TextEdit()
        ProgressBar = New ProgressBarControl() : ProcessButton = New SimpleButton() : ExitButton = New SimpleButton()
        Dim grid As New DevExpress.XtraGrid.GridControl With {.Bounds = New Rectangle(12, 150, 460, 200), .MainView = AccountGridView}
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10) : TitleLabel.Text = "XỬ LÝ SỐ DƯ THEO KỲ" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        PeriodGroup.Bounds = New Rectangle(12, 34, 280, 110) : PeriodGroup.Text = "Kỳ"
        MonthLabel.Location = New Point(10, 28) : MonthLabel.Text = "Tháng" : MonthCombo.Bounds = New Rectangle(80, 25, 60, 20)
        FromDateLabel.Location = New Point(10, 54) : FromDateLabel.Text = "Từ ngày" : FromDateEdit.Bounds = New Rectangle(80, 51, 100, 20)
        ToDateLabel.Location = New Point(10, 80) : ToDateLabel.Text = "Đến ngày" : ToDateEdit.Bounds = New Rectangle(80, 77, 100, 20)
        PeriodGroup.Controls.AddRange(New Control() {MonthLabel, MonthCombo, FromDateLabel, FromDateEdit, ToDateLabel, ToDateEdit})
        CurrencyGroup.Bounds = New Rectangle(300, 34, 172, 110) : CurrencyGroup.Text = "Tiền"
        CurrencyRadio.Bounds = New Rectangle(8, 24, 156, 50)
        CurrencyRadio.Properties.Items.AddRange(New Controls.RadioGroupItem() {New Controls.RadioGroupItem(0, "VNĐ (ghi số dư)"), New Controls.RadioGroupItem(1, "Ngoại tệ (xem)")})
        Account154Check.Bounds = New Rectangle(8, 80, 156, 20) : Account154Check.Text = "Gồm TK 154"
        CurrencyGroup.Controls.AddRange(New Control() {CurrencyRadio, Account154Check})
        ResultLabel.Location = New Point(12, 360) : ResultLabel.Text = "Số tài khoản" : ResultEdit.Bounds = New Rectangle(100, 357, 80, 20) : ResultEdit.ReadOnly = True
        ProgressBar.Bounds = New Rectangle(12, 384, 460, 14)
        ProcessButton.Bounds = New Rectangle(302, 404, 80, 26) : ProcessButton.Text = "Xử lý"
        ExitButton.Bounds = New Rectangle(392, 404, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(484, 440)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Xử lý số liệu theo kỳ"
        Controls.AddRange(New Control() {TitleLabel, PeriodGroup, CurrencyGroup, grid, ResultLabel, ResultEdit, ProgressBar, ProcessButton, ExitButton})
        Name = "PeriodProcessForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents PeriodGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CurrencyGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ResultLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResultEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Account154Check As DevExpress.XtraEditors.CheckEdit
End Class
