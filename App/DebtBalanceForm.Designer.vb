Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DebtBalanceForm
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
        GroupDetail = New GroupControl() : PartnerLabel = New LabelControl() : PartnerLookUp = New GridLookUpEdit() : PartnerLookUpView = New GridView()
        PartnerNameEdit = New TextEdit() : AddPartnerButton = New SimpleButton() : AccountLabel = New LabelControl() : AccountLookUp = New GridLookUpEdit()
        AccountLookUpView = New GridView() : txt_Tentk = New TextEdit() : VndDebtLabel = New LabelControl() : VndDebtEdit = New TextEdit()
        VndCreditLabel = New LabelControl() : VndCreditEdit = New TextEdit() : UsdDebtLabel = New LabelControl() : UsdDebtEdit = New TextEdit()
        UsdCreditLabel = New LabelControl() : txt_UsdDuCo = New TextEdit() : HideUsdCheck = New CheckEdit() : CheckGrid = New GridControl()
        CheckGridView = New GridView() : RefreshButton = New SimpleButton() : NextButton = New SimpleButton() : SaveButton = New SimpleButton()
        CmdThoat = New SimpleButton()
        SuspendLayout()
        GroupDetail.Bounds = New Rectangle(10, 10, 620, 140) : GroupDetail.Text = "Số dư đầu năm"
        GroupDetail.Controls.AddRange(New Control() {PartnerLabel, PartnerLookUp, PartnerNameEdit, AddPartnerButton, AccountLabel, AccountLookUp, txt_Tentk, VndDebtLabel, VndDebtEdit, VndCreditLabel, VndCreditEdit, UsdDebtLabel, UsdDebtEdit, UsdCreditLabel, txt_UsdDuCo, HideUsdCheck})
        PartnerLabel.Location = New Point(15, 30) : PartnerLabel.Text = "Đối tượng"
        PartnerLookUp.Bounds = New Rectangle(110, 27, 120, 20)
        PartnerLookUp.Properties.View = PartnerLookUpView
        PartnerNameEdit.Bounds = New Rectangle(235, 27, 260, 20) : PartnerNameEdit.ReadOnly = True
        AddPartnerButton.Bounds = New Rectangle(505, 25, 100, 24) : AddPartnerButton.Text = "Thêm đối tượng"
        AccountLabel.Location = New Point(15, 56) : AccountLabel.Text = "Tài khoản"
        AccountLookUp.Bounds = New Rectangle(110, 53, 120, 20)
        AccountLookUp.Properties.View = AccountLookUpView
        txt_Tentk.Bounds = New Rectangle(235, 53, 260, 20) : txt_Tentk.ReadOnly = True
        VndDebtLabel.Location = New Point(15, 82) : VndDebtLabel.Text = "Dư nợ VND"
        VndDebtEdit.Bounds = New Rectangle(110, 79, 120, 20)
        VndCreditLabel.Location = New Point(250, 82) : VndCreditLabel.Text = "Dư có VND"
        VndCreditEdit.Bounds = New Rectangle(330, 79, 120, 20)
        UsdDebtLabel.Location = New Point(15, 108) : UsdDebtLabel.Text = "Dư nợ USD"
        UsdDebtEdit.Bounds = New Rectangle(110, 105, 120, 20)
        UsdCreditLabel.Location = New Point(250, 108) : UsdCreditLabel.Text = "Dư có USD"
        txt_UsdDuCo.Bounds = New Rectangle(330, 105, 120, 20)
        HideUsdCheck.Bounds = New Rectangle(465, 105, 140, 20) : HideUsdCheck.Text = "Ẩn ngoại tệ"
        CheckGrid.Bounds = New Rectangle(10, 156, 620, 254)
        CheckGrid.MainView = CheckGridView : CheckGridView.OptionsBehavior.Editable = False
        RefreshButton.Bounds = New Rectangle(280, 422, 80, 26) : RefreshButton.Text = "Nạp lại"
        NextButton.Bounds = New Rectangle(370, 422, 80, 26) : NextButton.Text = "Tiếp"
        SaveButton.Bounds = New Rectangle(460, 422, 80, 26) : SaveButton.Text = "Lưu"
        CmdThoat.Bounds = New Rectangle(550, 422, 80, 26) : CmdThoat.Text = "Thoát"
        ClientSize = New Size(640, 460)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Số dư công nợ đầu kỳ"
        Controls.AddRange(New Control() {GroupDetail, CheckGrid, RefreshButton, NextButton, SaveButton, CmdThoat})
        Name = "DebtBalanceForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents GroupDetail As DevExpress.XtraEditors.GroupControl
    Friend WithEvents UsdDebtLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UsdDebtEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PartnerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CheckGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents CheckGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PartnerLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PartnerLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PartnerNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UsdCreditLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_UsdDuCo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txt_Tentk As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VndCreditLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VndCreditEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VndDebtLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VndDebtEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HideUsdCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AddPartnerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
End Class
