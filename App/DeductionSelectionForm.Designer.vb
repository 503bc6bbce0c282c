Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeductionSelectionForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        LabelCostCode = New LabelControl() : TextCostDeduction = New TextEdit() : ButtonLoadCostDeductions = New SimpleButton()
        LabelCostAmount = New LabelControl() : LabelRevenueCode = New LabelControl() : TextRevenueDeduction = New TextEdit()
        ButtonLoadRevenueDeductions = New SimpleButton() : LabelCostAccount = New LabelControl() : TextCostAccountDeduction = New TextEdit()
        ButtonPickCostAccount = New SimpleButton() : CheckCompanyCost = New CheckEdit() : ButtonSave = New SimpleButton() : ButtonExit = New SimpleButton()
        SuspendLayout()
        LabelCostCode.Location = New Point(12, 15) : LabelCostCode.Text = "Khoản mục chi phí giảm trừ"
        TextCostDeduction.Bounds = New Rectangle(170, 12, 260, 20)
        ButtonLoadCostDeductions.Bounds = New Rectangle(435, 10, 75, 24) : ButtonLoadCostDeductions.Text = "Lấy tất cả"
        LabelCostAmount.Location = New Point(170, 36)
        LabelRevenueCode.Location = New Point(12, 63) : LabelRevenueCode.Text = "TK giảm trừ doanh thu"
        TextRevenueDeduction.Bounds = New Rectangle(170, 60, 260, 20)
        ButtonLoadRevenueDeductions.Bounds = New Rectangle(435, 58, 75, 24) : ButtonLoadRevenueDeductions.Text = "Lấy tất cả"
        LabelCostAccount.Location = New Point(12, 93) : LabelCostAccount.Text = "TK chi phí giảm trừ"
        TextCostAccountDeduction.Bounds = New Rectangle(170, 90, 260, 20)
        ButtonPickCostAccount.Bounds = New Rectangle(435, 88, 75, 24) : ButtonPickCostAccount.Text = "Chọn TK"
        CheckCompanyCost.Bounds = New Rectangle(170, 118, 300, 20) : CheckCompanyCost.Text = "Giảm trừ cả chi phí chung của công ty"
        ButtonSave.Bounds = New Rectangle(340, 178, 80, 26) : ButtonSave.Text = "Lưu"
        ButtonExit.Bounds = New Rectangle(430, 178, 80, 26) : ButtonExit.Text = "Thoát"
        ClientSize = New Size(520, 216)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh mục khoản giảm trừ"
        Controls.AddRange(New Control() {LabelCostCode, TextCostDeduction, ButtonLoadCostDeductions, LabelCostAmount, LabelRevenueCode, TextRevenueDeduction, ButtonLoadRevenueDeductions, LabelCostAccount, TextCostAccountDeduction, ButtonPickCostAccount, CheckCompanyCost, ButtonSave, ButtonExit})
        Name = "DeductionSelectionForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents LabelCostCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelCostAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextCostDeduction As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ButtonSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonLoadCostDeductions As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextRevenueDeduction As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelRevenueCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonLoadRevenueDeductions As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonPickCostAccount As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextCostAccountDeduction As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelCostAccount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckCompanyCost As DevExpress.XtraEditors.CheckEdit
End Class
