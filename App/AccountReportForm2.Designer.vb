Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountReportForm2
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
        HeaderGroup = New GroupControl()
        DatabaseListLabel = New LabelControl()
        MonthCombo = New ComboBoxEdit()
        OrderDateLabel = New LabelControl()
        FromDateEdit = New TextEdit()
        HintLabel = New LabelControl()
        ToDateEdit = New TextEdit()
        PeriodLabel = New LabelControl()
        txt_ngay_in = New TextEdit()
        MaterialLabel = New LabelControl()
        MaterialLookUp = New GridLookUpEdit()
        MaterialView = New GridView()
        OptionsGroup = New GroupControl()
        CurrencyRadio = New RadioGroup()
        GroupControl4 = New GroupControl()
        LanguageRadio = New RadioGroup()
        MergeGroup = New GroupControl()
        MergeCheck = New CheckEdit()
        Prg = New ProgressBarControl()
        PrintButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        '
        'TitleLabel
        '
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "SỔ CHI TIẾT VẬT TƯ"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        '
        'HeaderGroup
        '
        HeaderGroup.Bounds = New Rectangle(12, 36, 476, 84)
        HeaderGroup.Text = "Thời gian"
        HeaderGroup.Controls.AddRange(New Control() {DatabaseListLabel, MonthCombo, OrderDateLabel, FromDateEdit, HintLabel, ToDateEdit, PeriodLabel, txt_ngay_in})
        '
        'DatabaseListLabel
        '
        DatabaseListLabel.Location = New Point(10, 28)
        DatabaseListLabel.Text = "Tháng"
        '
        'MonthCombo
        '
        MonthCombo.Bounds = New Rectangle(70, 25, 60, 20)
        MonthCombo.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        '
        'OrderDateLabel
        '
        OrderDateLabel.Location = New Point(145, 28)
        OrderDateLabel.Text = "Từ ngày"
        '
        'FromDateEdit
        '
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        '
        'HintLabel
        '
        HintLabel.Location = New Point(305, 28)
        HintLabel.Text = "Đến ngày"
        '
        'ToDateEdit
        '
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        '
        'PeriodLabel
        '
        PeriodLabel.Location = New Point(10, 56)
        PeriodLabel.Text = "Ngày in"
        '
        'txt_ngay_in
        '
        txt_ngay_in.Bounds = New Rectangle(70, 53, 90, 20)
        '
        'MaterialLabel
        '
        MaterialLabel.Location = New Point(22, 132)
        MaterialLabel.Text = "Vật tư"
        '
        'MaterialLookUp
        '
        MaterialLookUp.Bounds = New Rectangle(100, 129, 250, 20)
        '
        'MaterialView
        '
        MaterialLookUp.Properties.View = MaterialView
        '
        'OptionsGroup
        '
        OptionsGroup.Bounds = New Rectangle(12, 160, 150, 70)
        OptionsGroup.Text = "Loại tiền"
        OptionsGroup.Controls.AddRange(New Control() {CurrencyRadio})
        '
        'CurrencyRadio
        '
        CurrencyRadio.Bounds = New Rectangle(8, 22, 134, 42)
        CurrencyRadio.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        '
        'GroupControl4
        '
        GroupControl4.Bounds = New Rectangle(175, 160, 150, 70)
        GroupControl4.Text = "Ngôn ngữ"
        GroupControl4.Controls.AddRange(New Control() {LanguageRadio})
        '
        'LanguageRadio
        '
        LanguageRadio.Bounds = New Rectangle(8, 22, 134, 42)
        LanguageRadio.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tiếng Việt"), New RadioGroupItem(1, "Tiếng Anh")})
        '
        'MergeGroup
        '
        MergeGroup.Bounds = New Rectangle(338, 160, 150, 70)
        MergeGroup.Text = "Gộp"
        MergeGroup.Controls.AddRange(New Control() {MergeCheck})
        '
        'MergeCheck
        '
        MergeCheck.Bounds = New Rectangle(8, 30, 134, 20)
        MergeCheck.Text = "Gộp theo ngày"
        '
        'Prg
        '
        Prg.Bounds = New Rectangle(12, 240, 476, 14)
        '
        'PrintButton
        '
        PrintButton.Bounds = New Rectangle(318, 264, 80, 26)
        PrintButton.Text = "In"
        '
        'ExitButton
        '
        ExitButton.Bounds = New Rectangle(408, 264, 80, 26)
        ExitButton.Text = "Thoát"
        '
        'AccountReportForm2
        '
        ClientSize = New Size(500, 302)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ chi tiết vật tư"
        Controls.AddRange(New Control() {TitleLabel, HeaderGroup, MaterialLabel, MaterialLookUp, OptionsGroup, GroupControl4, MergeGroup, Prg, PrintButton, ExitButton})
        Name = "AccountReportForm2"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MaterialLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaterialLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MaterialView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_ngay_in As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OrderDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LanguageRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents MergeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MergeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton

End Class
