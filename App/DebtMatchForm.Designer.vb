Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DebtMatchForm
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
        GroupControl2 = New GroupControl() : PartnerCodeLabel = New LabelControl() : PartnerCodeLookUp = New GridLookUpEdit()
        PartnerCodeView = New GridView() : PartnerNameEdit = New TextEdit() : AddPartnerButton = New SimpleButton() : AccountCodeLabel = New LabelControl()
        AccountCodeLookUp = New GridLookUpEdit() : AccountCodeView = New GridView() : txt_Tentk = New TextEdit() : DocumentCodeLabel = New LabelControl()
        DocumentCodeLookUp = New GridLookUpEdit() : DocumentCodeView = New GridView() : DocumentNameEdit = New TextEdit()
        AddDocumentButton = New SimpleButton() : VendorDebtNoLabel = New LabelControl() : VendorDebtNoEdit = New TextEdit()
        VendorCreditCoLabel = New LabelControl() : VendorCreditCoEdit = New TextEdit() : UsdDebtNoLabel = New LabelControl() : UsdDebtNoEdit = New TextEdit()
        UsdCreditCoLabel = New LabelControl() : txt_UsdDuCo = New TextEdit() : HideUsdCheck = New CheckEdit() : DetailGrid = New GridControl()
        DetailGridView = New GridView() : ListButton = New SimpleButton() : NextDetailButton = New SimpleButton() : SaveButton = New SimpleButton()
        CmdThoat = New SimpleButton()
        SuspendLayout()
        GroupControl2.Bounds = New Rectangle(10, 10, 620, 170) : GroupControl2.Text = "Số dư đầu năm theo chứng từ"
        GroupControl2.Controls.AddRange(New Control() {PartnerCodeLabel, PartnerCodeLookUp, PartnerNameEdit, AddPartnerButton, AccountCodeLabel, AccountCodeLookUp, txt_Tentk, DocumentCodeLabel, DocumentCodeLookUp, DocumentNameEdit, AddDocumentButton, VendorDebtNoLabel, VendorDebtNoEdit, VendorCreditCoLabel, VendorCreditCoEdit, UsdDebtNoLabel, UsdDebtNoEdit, UsdCreditCoLabel, txt_UsdDuCo, HideUsdCheck})
        PartnerCodeLabel.Location = New Point(15, 30) : PartnerCodeLabel.Text = "Đối tượng"
        PartnerCodeLookUp.Bounds = New Rectangle(110, 27, 120, 20)
        PartnerCodeLookUp.Properties.View = PartnerCodeView
        PartnerNameEdit.Bounds = New Rectangle(235, 27, 260, 20) : PartnerNameEdit.ReadOnly = True
        AddPartnerButton.Bounds = New Rectangle(505, 25, 100, 24) : AddPartnerButton.Text = "Thêm đối tượng"
        AccountCodeLabel.Location = New Point(15, 56) : AccountCodeLabel.Text = "Tài khoản"
        AccountCodeLookUp.Bounds = New Rectangle(110, 53, 120, 20)
        AccountCodeLookUp.Properties.View = AccountCodeView
        txt_Tentk.Bounds = New Rectangle(235, 53, 260, 20) : txt_Tentk.ReadOnly = True
        DocumentCodeLabel.Location = New Point(15, 82) : DocumentCodeLabel.Text = "Hợp đồng"
        DocumentCodeLookUp.Bounds = New Rectangle(110, 79, 120, 20)
        DocumentCodeLookUp.Properties.View = DocumentCodeView
        DocumentNameEdit.Bounds = New Rectangle(235, 79, 260, 20) : DocumentNameEdit.ReadOnly = True
        AddDocumentButton.Bounds = New Rectangle(505, 77, 100, 24) : AddDocumentButton.Text = "Thêm hợp đồng"
        VendorDebtNoLabel.Location = New Point(15, 108) : VendorDebtNoLabel.Text = "Dư nợ VND"
        VendorDebtNoEdit.Bounds = New Rectangle(110, 105, 120, 20)
        VendorCreditCoLabel.Location = New Point(250, 108) : VendorCreditCoLabel.Text = "Dư có VND"
        VendorCreditCoEdit.Bounds = New Rectangle(330, 105, 120, 20)
        UsdDebtNoLabel.Location = New Point(15, 134) : UsdDebtNoLabel.Text = "Dư nợ USD"
        UsdDebtNoEdit.Bounds = New Rectangle(110, 131, 120, 20)
        UsdCreditCoLabel.Location = New Point(250, 134) : UsdCreditCoLabel.Text = "Dư có USD"
        txt_UsdDuCo.Bounds = New Rectangle(330, 131, 120, 20)
        HideUsdCheck.Bounds = New Rectangle(465, 131, 140, 20) : HideUsdCheck.Text = "Ẩn ngoại tệ"
        DetailGrid.Bounds = New Rectangle(10, 186, 620, 254)
        DetailGrid.MainView = DetailGridView : DetailGridView.OptionsBehavior.Editable = False
        ListButton.Bounds = New Rectangle(280, 452, 80, 26) : ListButton.Text = "Đối chiếu"
        NextDetailButton.Bounds = New Rectangle(370, 452, 80, 26) : NextDetailButton.Text = "Tiếp"
        SaveButton.Bounds = New Rectangle(460, 452, 80, 26) : SaveButton.Text = "Lưu"
        CmdThoat.Bounds = New Rectangle(550, 452, 80, 26) : CmdThoat.Text = "Thoát"
        ClientSize = New Size(640, 490)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Đối chiếu công nợ"
        Controls.AddRange(New Control() {GroupControl2, DetailGrid, ListButton, NextDetailButton, SaveButton, CmdThoat})
        Name = "DebtMatchForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents UsdDebtNoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UsdDebtNoEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PartnerCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextDetailButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DetailGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PartnerCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PartnerCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PartnerNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UsdCreditCoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_UsdDuCo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txt_Tentk As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VendorCreditCoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VendorCreditCoEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VendorDebtNoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VendorDebtNoEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HideUsdCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DocumentCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DocumentCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents DocumentCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DocumentNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddDocumentButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddPartnerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListButton As DevExpress.XtraEditors.SimpleButton
End Class
