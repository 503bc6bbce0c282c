Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LedgerExportForm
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
        txt_thang = New ComboBoxEdit()
        FromDateLabel = New LabelControl()
        FromDateEdit = New TextEdit()
        VoucherDateLabel = New LabelControl()
        ToDateEdit = New TextEdit()
        NoteLabel = New LabelControl()
        PrintDateEdit = New TextEdit()
        OptionsGroup = New GroupControl()
        NoOffsetCheck = New CheckEdit()
        MergeBravaliaCheck = New CheckEdit()
        PrintPriorYearCheck = New CheckEdit()
        CreateTemplateButton = New SimpleButton()
        OpenTemplateButton = New SimpleButton()
        Cmd_MoFileMau_Chung = New SimpleButton()
        Prg = New ProgressBarControl()
        PrintButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        HeaderLabel.Location = New Point(12, 10)
        HeaderLabel.Text = "XUẤT SỔ CÁI RA EXCEL"
        HeaderLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        CriteriaGroup.Bounds = New Rectangle(12, 36, 470, 84)
        CriteriaGroup.Text = "Thời gian"
        CriteriaGroup.Controls.AddRange(New Control() {DatabaseListLabel, txt_thang, FromDateLabel, FromDateEdit, VoucherDateLabel, ToDateEdit, NoteLabel, PrintDateEdit})
        DatabaseListLabel.Location = New Point(10, 28)
        DatabaseListLabel.Text = "Tháng"
        txt_thang.Bounds = New Rectangle(70, 25, 60, 20)
        txt_thang.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        FromDateLabel.Location = New Point(145, 28)
        FromDateLabel.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        VoucherDateLabel.Location = New Point(305, 28)
        VoucherDateLabel.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        NoteLabel.Location = New Point(10, 56)
        NoteLabel.Text = "Ngày in"
        PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        OptionsGroup.Bounds = New Rectangle(12, 126, 470, 70)
        OptionsGroup.Text = "Tuỳ chọn"
        OptionsGroup.Controls.AddRange(New Control() {NoOffsetCheck, MergeBravaliaCheck, PrintPriorYearCheck})
        NoOffsetCheck.Bounds = New Rectangle(10, 22, 220, 20)
        NoOffsetCheck.Text = "Không bù trừ"
        MergeBravaliaCheck.Bounds = New Rectangle(240, 22, 220, 20)
        MergeBravaliaCheck.Text = "Gộp sổ"
        PrintPriorYearCheck.Bounds = New Rectangle(10, 44, 220, 20)
        PrintPriorYearCheck.Text = "In số liệu năm trước"
        CreateTemplateButton.Bounds = New Rectangle(12, 204, 110, 26)
        CreateTemplateButton.Text = "Tạo file mẫu"
        OpenTemplateButton.Bounds = New Rectangle(130, 204, 110, 26)
        OpenTemplateButton.Text = "Mở file mẫu"
        Cmd_MoFileMau_Chung.Bounds = New Rectangle(248, 204, 130, 26)
        Cmd_MoFileMau_Chung.Text = "Mở file mẫu chung"
        Prg.Bounds = New Rectangle(12, 238, 470, 14)
        PrintButton.Bounds = New Rectangle(312, 260, 80, 26)
        PrintButton.Text = "Xuất Excel"
        ExitButton.Bounds = New Rectangle(402, 260, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(494, 298)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Xuất sổ cái ra Excel"
        Controls.AddRange(New Control() {HeaderLabel, CriteriaGroup, OptionsGroup, CreateTemplateButton, OpenTemplateButton, Cmd_MoFileMau_Chung, Prg, PrintButton, ExitButton})
        Name = "LedgerExportForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub


    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CriteriaGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_thang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenTemplateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents NoOffsetCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CreateTemplateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_MoFileMau_Chung As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MergeBravaliaCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintPriorYearCheck As DevExpress.XtraEditors.CheckEdit
End Class
