Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountPostingForm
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
        InputGroup = New GroupControl()
        DatabaseListLabel = New LabelControl()
        MonthComboBox = New ComboBoxEdit()
        lbl_NgayCT = New LabelControl()
        StageTextBox = New TextEdit()
        DebitLabel = New LabelControl()
        txt_tkno = New GridLookUpEdit()
        DebitView = New GridView()
        CreditLabel = New LabelControl()
        CreditLookUp = New GridLookUpEdit()
        txt_tkco_View = New GridView()
        RateLabel = New LabelControl()
        RateTextBox = New TextEdit()
        OptionGroup = New GroupControl()
        InvoiceNumberCheck = New CheckEdit()
        ProgressBar = New ProgressBarControl()
        OkButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        '
        'HeaderLabel
        '
        HeaderLabel.Location = New Point(12, 10)
        HeaderLabel.Text = "GHI SỔ CUỐI THÁNG"
        HeaderLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        '
        'InputGroup
        '
        InputGroup.Bounds = New Rectangle(12, 36, 416, 136)
        InputGroup.Text = "Kỳ ghi sổ"
        InputGroup.Controls.AddRange(New Control() {DatabaseListLabel, MonthComboBox, lbl_NgayCT, StageTextBox, DebitLabel, txt_tkno, CreditLabel, CreditLookUp, RateLabel, RateTextBox})
        '
        'DatabaseListLabel
        '
        DatabaseListLabel.Location = New Point(10, 28)
        DatabaseListLabel.Text = "Tháng"
        '
        'MonthComboBox
        '
        MonthComboBox.Bounds = New Rectangle(90, 25, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        '
        'lbl_NgayCT
        '
        lbl_NgayCT.Location = New Point(170, 28)
        lbl_NgayCT.Text = "Kỳ (yyyyMM)"
        '
        'StageTextBox
        '
        StageTextBox.Bounds = New Rectangle(250, 25, 100, 20)
        '
        'DebitLabel
        '
        DebitLabel.Location = New Point(10, 54)
        DebitLabel.Text = "Tài khoản nợ"
        '
        'txt_tkno
        '
        txt_tkno.Bounds = New Rectangle(90, 51, 150, 20)
        '
        'DebitView
        '
        txt_tkno.Properties.View = DebitView
        '
        'CreditLabel
        '
        CreditLabel.Location = New Point(10, 80)
        CreditLabel.Text = "Tài khoản có"
        '
        'CreditLookUp
        '
        CreditLookUp.Bounds = New Rectangle(90, 77, 150, 20)
        '
        'txt_tkco_View
        '
        CreditLookUp.Properties.View = txt_tkco_View
        '
        'RateLabel
        '
        RateLabel.Location = New Point(10, 106)
        RateLabel.Text = "Tỷ lệ (%)"
        '
        'RateTextBox
        '
        RateTextBox.Bounds = New Rectangle(90, 103, 100, 20)
        '
        'OptionGroup
        '
        OptionGroup.Bounds = New Rectangle(12, 178, 416, 50)
        OptionGroup.Text = "Tuỳ chọn"
        OptionGroup.Controls.AddRange(New Control() {InvoiceNumberCheck})
        '
        'InvoiceNumberCheck
        '
        InvoiceNumberCheck.Bounds = New Rectangle(10, 22, 380, 20)
        InvoiceNumberCheck.Text = "Lập phiếu nhập thành phẩm của kỳ"
        '
        'ProgressBar
        '
        ProgressBar.Bounds = New Rectangle(12, 236, 416, 14)
        '
        'OkButton
        '
        OkButton.Bounds = New Rectangle(258, 260, 80, 26)
        OkButton.Text = "Thực hiện"
        '
        'ExitButton
        '
        ExitButton.Bounds = New Rectangle(348, 260, 80, 26)
        ExitButton.Text = "Thoát"
        '
        'AccountPostingForm
        '
        ClientSize = New Size(440, 298)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Ghi sổ cuối tháng"
        Controls.AddRange(New Control() {HeaderLabel, InputGroup, OptionGroup, ProgressBar, OkButton, ExitButton})
        Name = "AccountPostingForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
#Region "Khai bao bien chung"
    Friend WithEvents RateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DebitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_NgayCT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CreditLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents StageTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RateTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CreditLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_tkco_View As DevExpress.XtraGrid.Views.Grid.GridView
#End Region
    Friend WithEvents OptionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents InvoiceNumberCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txt_tkno As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents DebitView As DevExpress.XtraGrid.Views.Grid.GridView

End Class
