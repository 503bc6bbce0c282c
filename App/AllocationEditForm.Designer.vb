Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllocationEditForm
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        LblTitle = New LabelControl() : LabelControl2 = New LabelControl() : TxtAccount154 = New TextEdit() : LabelControl3 = New LabelControl() : TxtExpenseAmount = New TextEdit()
        LabelControl4 = New LabelControl() : LabelControl5 = New LabelControl() : Txt_Stt_Pb621 = New TextEdit() : LabelControl6 = New LabelControl() : TxtAmount622 = New TextEdit()
        LabelControl7 = New LabelControl() : TxtAmount627 = New TextEdit() : LabelControl8 = New LabelControl() : LabelControl9 = New LabelControl()
        SimpleButton1 = New SimpleButton() : BtnSave = New SimpleButton() : BtnExit = New SimpleButton()
        SuspendLayout()
        LblTitle.Location = New Point(12, 10)
        LblTitle.Text = "THIẾT LẬP PHÂN BỔ CHI PHÍ"
        LblTitle.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        LabelControl2.Location = New Point(12, 44)
        LabelControl2.Text = "TK giá thành (nợ)"
        TxtAccount154.Bounds = New Rectangle(150, 41, 80, 20)
        LabelControl3.Location = New Point(12, 72)
        LabelControl3.Text = "Các TK chi phí"
        TxtExpenseAmount.Bounds = New Rectangle(150, 69, 200, 20)
        LabelControl4.Location = New Point(12, 100)
        LabelControl4.Text = "Thứ tự phân bổ:"
        LabelControl5.Location = New Point(30, 126)
        LabelControl5.Text = "TK 621"
        Txt_Stt_Pb621.Bounds = New Rectangle(150, 123, 40, 20)
        LabelControl6.Location = New Point(30, 152)
        LabelControl6.Text = "TK 622"
        TxtAmount622.Bounds = New Rectangle(150, 149, 40, 20)
        LabelControl7.Location = New Point(30, 178)
        LabelControl7.Text = "TK 627"
        TxtAmount627.Bounds = New Rectangle(150, 175, 40, 20)
        LabelControl8.Location = New Point(200, 126)
        LabelControl8.Text = "(1, 2, 3)"
        LabelControl9.Location = New Point(12, 206)
        LabelControl9.Text = "Các tài khoản cách nhau bởi dấu phẩy"
        SimpleButton1.Bounds = New Rectangle(92, 232, 80, 26)
        SimpleButton1.Text = "Mặc định"
        BtnSave.Bounds = New Rectangle(182, 232, 80, 26)
        BtnSave.Text = "Lưu"
        BtnExit.Bounds = New Rectangle(272, 232, 80, 26)
        BtnExit.Text = "Thoát"
        ClientSize = New Size(364, 268)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Thiết lập phân bổ chi phí"
        Controls.AddRange(New Control() {LblTitle, LabelControl2, TxtAccount154, LabelControl3, TxtExpenseAmount, LabelControl4, LabelControl5, Txt_Stt_Pb621, LabelControl6, TxtAmount622, LabelControl7, TxtAmount627, LabelControl8, LabelControl9, SimpleButton1, BtnSave, BtnExit})
        Name = "AllocationEditForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents LblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtAccount154 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtExpenseAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Txt_Stt_Pb621 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtAmount622 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtAmount627 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
End Class
