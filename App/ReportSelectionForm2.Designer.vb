Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportSelectionForm2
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
        HeaderLabel = New LabelControl() : ReportGroup = New GroupControl() : BalanceSheetCheck = New CheckEdit() : IncomeStatementCheck = New CheckEdit()
        CashFlowDirectCheck = New CheckEdit() : CashFlowIndirectCheck = New CheckEdit() : CheckKTTK = New CheckEdit() : DataVolumeCheck = New CheckEdit()
        NotesCheck = New CheckEdit() : UpdateButton = New SimpleButton() : CloseButton = New SimpleButton() : ProgressBar = New ProgressBarControl() : AccountingRegimeLabel = New LabelControl()
        SuspendLayout()
        HeaderLabel.Location = New Point(12, 10)
        HeaderLabel.Text = "LẬP BÁO CÁO TÀI CHÍNH"
        HeaderLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        AccountingRegimeLabel.Location = New Point(12, 32)
        ReportGroup.Bounds = New Rectangle(12, 54, 360, 206)
        ReportGroup.Text = "Báo cáo"
        ReportGroup.Controls.AddRange(New Control() {BalanceSheetCheck, IncomeStatementCheck, CashFlowDirectCheck, CashFlowIndirectCheck, CheckKTTK, DataVolumeCheck, NotesCheck})
        Dim y = 26
        For Each c In {New Object() {BalanceSheetCheck, "Bảng cân đối kế toán"}, New Object() {IncomeStatementCheck, "Kết quả hoạt động kinh doanh"}, New Object() {CashFlowDirectCheck, "Lưu chuyển tiền tệ (trực tiếp)"},
                       New Object() {CashFlowIndirectCheck, "Lưu chuyển tiền tệ (gián tiếp)"}, New Object() {CheckKTTK, "Kiểm tra tài khoản"}, New Object() {DataVolumeCheck, "Khối lượng dữ liệu"}, New Object() {NotesCheck, "Thuyết minh (chép từng dòng)"}}
            CType(c(0), CheckEdit).Bounds = New Rectangle(10, y, 330, 20) : CType(c(0), CheckEdit).Text = CStr(c(1)) : y += 25
        Next
        ProgressBar.Bounds = New Rectangle(12, 266, 360, 14)
        UpdateButton.Bounds = New Rectangle(202, 288, 80, 26)
        UpdateButton.Text = "Cập nhật"
        CloseButton.Bounds = New Rectangle(292, 288, 80, 26)
        CloseButton.Text = "Thoát"
        ClientSize = New Size(384, 326)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Lập báo cáo tài chính"
        Controls.AddRange(New Control() {HeaderLabel, AccountingRegimeLabel, ReportGroup, ProgressBar, UpdateButton, CloseButton})
        Name = "ReportSelectionForm2"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReportGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BalanceSheetCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents IncomeStatementCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CashFlowDirectCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CashFlowIndirectCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckKTTK As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DataVolumeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NotesCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UpdateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents AccountingRegimeLabel As DevExpress.XtraEditors.LabelControl
End Class
