Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class PrintOptionsForm4
    Inherits DevExpress.XtraEditors.XtraForm

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        LabelTitle = New LabelControl()
        GroupMain = New GroupControl()
        LabelDatabaseList = New LabelControl()
        MonthCombo = New ComboBoxEdit()
        LabelToDate = New LabelControl()
        FromDateEdit = New TextEdit()
        LabelVoucherDate = New LabelControl()
        ToDateEdit = New TextEdit()
        LabelPrintDate = New LabelControl()
        PrintDateEdit = New TextEdit()
        LabelAccountCode = New LabelControl()
        AccountCodeLookup = New GridLookUpEdit()
        AccountCodeView = New GridView()
        GroupOptions = New GroupControl()
        TemplateOptions = New RadioGroup()
        ProgressBar = New ProgressBarControl()
        PrintButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        LabelTitle.Location = New Point(12, 10)
        LabelTitle.Text = "SỔ KẾ TOÁN THEO MÃ TÀI KHOẢN"
        LabelTitle.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupMain.Bounds = New Rectangle(12, 36, 470, 84)
        GroupMain.Text = "Thời gian, tài khoản"
        GroupMain.Controls.AddRange(New Control() {LabelDatabaseList, MonthCombo, LabelToDate, FromDateEdit, LabelVoucherDate, ToDateEdit, LabelPrintDate, PrintDateEdit, LabelAccountCode, AccountCodeLookup})
        LabelDatabaseList.Location = New Point(10, 28)
        LabelDatabaseList.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(70, 25, 60, 20)
        MonthCombo.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        LabelToDate.Location = New Point(145, 28)
        LabelToDate.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        LabelVoucherDate.Location = New Point(305, 28)
        LabelVoucherDate.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        LabelPrintDate.Location = New Point(10, 56)
        LabelPrintDate.Text = "Ngày in"
        PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        LabelAccountCode.Location = New Point(180, 56)
        LabelAccountCode.Text = "Mã tài khoản"
        AccountCodeLookup.Bounds = New Rectangle(265, 53, 190, 20)
        AccountCodeLookup.Properties.View = AccountCodeView
        GroupOptions.Bounds = New Rectangle(12, 126, 470, 50)
        GroupOptions.Text = "Mẫu in"
        GroupOptions.Controls.Add(TemplateOptions)
        TemplateOptions.Bounds = New Rectangle(8, 20, 454, 24)
        TemplateOptions.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Sổ chi tiết"), New RadioGroupItem(1, "Tổng hợp theo tài khoản đối ứng")})
        ProgressBar.Bounds = New Rectangle(12, 184, 470, 14)
        PrintButton.Bounds = New Rectangle(312, 206, 80, 26)
        PrintButton.Text = "In"
        ExitButton.Bounds = New Rectangle(402, 206, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(494, 244)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ kế toán theo mã tài khoản"
        Controls.AddRange(New Control() {LabelTitle, GroupMain, GroupOptions, ProgressBar, PrintButton, ExitButton})
        Name = "PrintOptionsForm4"
        ResumeLayout(False)
        PerformLayout()
    End Sub


    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents LabelTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupMain As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelAccountCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents LabelPrintDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelVoucherDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelToDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelDatabaseList As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupOptions As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TemplateOptions As DevExpress.XtraEditors.RadioGroup
End Class
