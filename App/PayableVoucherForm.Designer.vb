Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PayableVoucherForm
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
        TitleLabel = New LabelControl() : HeaderLabel = New LabelControl() : DetailGroup = New GroupControl()
        AccountCodeLabel = New LabelControl() : CategoryLookup = New GridLookUpEdit() : CategoryLookupView = New GridView() : DocumentCodeLabel = New LabelControl()
        MonthCombo = New ComboBoxEdit() : UserCombo = New ComboBoxEdit() : AllUsersCheck = New CheckEdit() : AllDocumentsCheck = New CheckEdit()
        DetailGrid = New GridControl() : DetailGridView = New GridView()
        VendorDebtLabel = New LabelControl() : AddWaitEdit = New TextEdit() : VendorCreditLabel = New LabelControl() : EditWaitEdit = New TextEdit() : DeleteWaitEdit = New TextEdit()
        NextButton = New SimpleButton() : SaveButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10) : TitleLabel.Text = "PHIẾU CHI" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        HeaderLabel.Location = New Point(120, 12) : HeaderLabel.Text = ""
        CategoryLookup.Properties.View = CategoryLookupView
        DetailGroup.Bounds = New Rectangle(8, 34, 704, 380) : DetailGroup.Text = "Chi tiết (Insert: thêm dòng, Delete: xoá dòng)"
        VcRow(DetailGroup, 10, 24, AccountCodeLabel, 80, "TK có (tiền)", CategoryLookup, 90, Nothing, DocumentCodeLabel, 55, "Xem tháng", MonthCombo, 60, Nothing, UserCombo, 100, Nothing,
              AllUsersCheck, 120, "Mọi người lập", AllDocumentsCheck, 120, "Mọi tháng")
        DetailGrid.MainView = DetailGridView : DetailGrid.Bounds = New Rectangle(10, 52, 684, 290) : DetailGroup.Controls.Add(DetailGrid)
        VcRow(DetailGroup, 10, 350, VendorDebtLabel, 80, "Dòng thêm", AddWaitEdit, 50, Nothing, VendorCreditLabel, 55, "Sửa / xoá", EditWaitEdit, 50, Nothing, DeleteWaitEdit, 50, Nothing)
        For i = 1 To 12
            MonthCombo.Properties.Items.Add(i)
        Next
        VcRow(Me, 440, 422, NextButton, 85, "Phiếu sau", SaveButton, 85, "Lưu", ExitButton, 85, "Thoát")
        ClientSize = New Size(720, 456)
        Controls.AddRange(New Control() {TitleLabel, HeaderLabel, DetailGroup})
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Name = "PayableVoucherForm"
        Text = "Phiếu chi"
        ResumeLayout(False)
    End Sub

    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DetailGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CategoryLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CategoryLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VendorCreditLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DeleteWaitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VendorDebtLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EditWaitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DocumentCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AddWaitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents UserCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents AllUsersCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AllDocumentsCheck As DevExpress.XtraEditors.CheckEdit
End Class
