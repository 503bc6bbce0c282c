Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class AccountLookupForm
    Inherits DevExpress.XtraEditors.XtraForm

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        LabelTitle = New LabelControl()
        GroupMain = New GroupControl()
        LabelDatabaseList = New LabelControl()
        MonthCombo = New ComboBoxEdit()
        LabelVoucherDate = New LabelControl()
        FromDateEdit = New TextEdit()
        LabelToDate = New LabelControl()
        ToDateEdit = New TextEdit()
        LabelPrintDate = New LabelControl()
        PrintDateEdit = New TextEdit()
        LabelAccountCode = New LabelControl()
        AccountCodeLookup = New GridLookUpEdit()
        AccountCodeView = New GridView()
        LabelProgress = New LabelControl()
        ResultAccountLookup = New GridLookUpEdit()
        ResultAccountView = New GridView()
        ProgressBar = New ProgressBarControl()
        PrintButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        '
        'LabelTitle
        '
        LabelTitle.Location = New Point(12, 10)
        LabelTitle.Text = "TRA CỨU TÀI KHOẢN"
        LabelTitle.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        '
        'GroupMain
        '
        GroupMain.Bounds = New Rectangle(12, 36, 476, 84)
        GroupMain.Text = "Thời gian"
        GroupMain.Controls.AddRange(New Control() {LabelDatabaseList, MonthCombo, LabelVoucherDate, FromDateEdit, LabelToDate, ToDateEdit, LabelPrintDate, PrintDateEdit})
        '
        'LabelDatabaseList
        '
        LabelDatabaseList.Location = New Point(10, 28)
        LabelDatabaseList.Text = "Tháng"
        '
        'MonthCombo
        '
        MonthCombo.Bounds = New Rectangle(70, 25, 60, 20)
        MonthCombo.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        '
        'LabelVoucherDate
        '
        LabelVoucherDate.Location = New Point(145, 28)
        LabelVoucherDate.Text = "Từ ngày"
        '
        'FromDateEdit
        '
        FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
        '
        'LabelToDate
        '
        LabelToDate.Location = New Point(305, 28)
        LabelToDate.Text = "Đến ngày"
        '
        'ToDateEdit
        '
        ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
        '
        'LabelPrintDate
        '
        LabelPrintDate.Location = New Point(10, 56)
        LabelPrintDate.Text = "Ngày"
        '
        'PrintDateEdit
        '
        PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
        '
        'LabelAccountCode
        '
        LabelAccountCode.Location = New Point(22, 132)
        LabelAccountCode.Text = "Tài khoản"
        '
        'AccountCodeLookup
        '
        AccountCodeLookup.Bounds = New Rectangle(120, 129, 368, 20)
        '
        'AccountCodeView
        '
        AccountCodeLookup.Properties.View = AccountCodeView
        '
        'LabelProgress
        '
        LabelProgress.Location = New Point(22, 158)
        LabelProgress.Text = "TK có phát sinh"
        '
        'ResultAccountLookup
        '
        ResultAccountLookup.Bounds = New Rectangle(120, 155, 368, 20)
        '
        'ResultAccountView
        '
        ResultAccountLookup.Properties.View = ResultAccountView
        '
        'ProgressBar
        '
        ProgressBar.Bounds = New Rectangle(12, 186, 476, 14)
        '
        'PrintButton
        '
        PrintButton.Bounds = New Rectangle(318, 210, 80, 26)
        PrintButton.Text = "Chọn"
        '
        'ExitButton
        '
        ExitButton.Bounds = New Rectangle(408, 210, 80, 26)
        ExitButton.Text = "Thoát"
        '
        'AccountLookupForm
        '
        ClientSize = New Size(500, 248)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Tra cứu tài khoản"
        Controls.AddRange(New Control() {LabelTitle, GroupMain, LabelAccountCode, AccountCodeLookup, LabelProgress, ResultAccountLookup, ProgressBar, PrintButton, ExitButton})
        Name = "AccountLookupForm"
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
    Friend WithEvents GroupMain As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelAccountCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelPrintDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelVoucherDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelToDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelDatabaseList As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelProgress As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResultAccountLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ResultAccountView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
End Class
