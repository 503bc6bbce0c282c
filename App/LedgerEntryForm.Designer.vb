Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LedgerEntryForm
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

    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents UsdDuNoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UsdDuNoText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MadtpnLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextDtButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KtcpGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents KtcpGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MaytcpLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MaytcpGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TenytcpText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UsdDuCoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_UsdDuCo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MatkLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MatkLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MatkGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txt_Tentk As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VndDuCoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VndDuCoText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VndDuNoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VndDuNoText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CheckAnUsd As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MaCtLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaCtLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MaCtGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TenctText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CreateCtButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CreateYtcpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListRefreshButton As DevExpress.XtraEditors.SimpleButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        DetailGroup = New GroupControl()
        MatkLabel = New LabelControl()
        MatkLookUp = New GridLookUpEdit()
        MatkGridView = New GridView()
        txt_Tentk = New TextEdit()
        MadtpnLabel = New LabelControl()
        MaytcpLookUp = New GridLookUpEdit()
        MaytcpGridView = New GridView()
        TenytcpText = New TextEdit()
        CreateYtcpButton = New SimpleButton()
        MaCtLabel = New LabelControl()
        MaCtLookUp = New GridLookUpEdit()
        MaCtGridView = New GridView()
        TenctText = New TextEdit()
        CreateCtButton = New SimpleButton()
        VndDuNoLabel = New LabelControl()
        VndDuNoText = New TextEdit()
        VndDuCoLabel = New LabelControl()
        VndDuCoText = New TextEdit()
        CheckAnUsd = New CheckEdit()
        UsdDuNoLabel = New LabelControl()
        UsdDuNoText = New TextEdit()
        UsdDuCoLabel = New LabelControl()
        txt_UsdDuCo = New TextEdit()
        ListRefreshButton = New SimpleButton()
        NextDtButton = New SimpleButton()
        SaveButton = New SimpleButton()
        CmdThoat = New SimpleButton()
        KtcpGrid = New GridControl()
        KtcpGridView = New GridView()
        SuspendLayout()
        '
        'DetailGroup: the line (account, cost factor, voucher code) and its opening balances
        '
        DetailGroup.Bounds = New Rectangle(12, 12, 696, 200)
        DetailGroup.Text = "Số dư đầu năm chi phí"
        MatkLabel.Location = New Point(12, 28) : MatkLabel.Text = "Tài khoản"
        MatkLookUp.Bounds = New Rectangle(100, 25, 120, 20) : MatkLookUp.Properties.View = MatkGridView
        txt_Tentk.Bounds = New Rectangle(228, 25, 300, 20) : txt_Tentk.ReadOnly = True
        MadtpnLabel.Location = New Point(12, 54) : MadtpnLabel.Text = "Yếu tố chi phí"
        MaytcpLookUp.Bounds = New Rectangle(100, 51, 120, 20) : MaytcpLookUp.Properties.View = MaytcpGridView
        TenytcpText.Bounds = New Rectangle(228, 51, 300, 20)
        CreateYtcpButton.Bounds = New Rectangle(536, 49, 148, 24) : CreateYtcpButton.Text = "Thêm yếu tố chi phí"
        MaCtLabel.Location = New Point(12, 80) : MaCtLabel.Text = "Mã chứng từ"
        MaCtLookUp.Bounds = New Rectangle(100, 77, 120, 20) : MaCtLookUp.Properties.View = MaCtGridView
        TenctText.Bounds = New Rectangle(228, 77, 300, 20)
        CreateCtButton.Bounds = New Rectangle(536, 75, 148, 24) : CreateCtButton.Text = "Thêm mã chứng từ"
        VndDuNoLabel.Location = New Point(12, 110) : VndDuNoLabel.Text = "Dư nợ VND"
        VndDuNoText.Bounds = New Rectangle(100, 107, 120, 20)
        VndDuCoLabel.Location = New Point(240, 110) : VndDuCoLabel.Text = "Dư có VND"
        VndDuCoText.Bounds = New Rectangle(320, 107, 120, 20)
        CheckAnUsd.Bounds = New Rectangle(460, 108, 120, 19) : CheckAnUsd.Text = "Ẩn số dư USD"
        UsdDuNoLabel.Location = New Point(12, 136) : UsdDuNoLabel.Text = "Dư nợ USD"
        UsdDuNoText.Bounds = New Rectangle(100, 133, 120, 20)
        UsdDuCoLabel.Location = New Point(240, 136) : UsdDuCoLabel.Text = "Dư có USD"
        txt_UsdDuCo.Bounds = New Rectangle(320, 133, 120, 20)
        ListRefreshButton.Bounds = New Rectangle(100, 166, 90, 26) : ListRefreshButton.Text = "Làm mới"
        NextDtButton.Bounds = New Rectangle(196, 166, 90, 26) : NextDtButton.Text = "Dòng sau"
        SaveButton.Bounds = New Rectangle(292, 166, 90, 26) : SaveButton.Text = "Ghi"
        CmdThoat.Bounds = New Rectangle(388, 166, 90, 26) : CmdThoat.Text = "Thoát"
        DetailGroup.Controls.AddRange(New Control() {MatkLabel, MatkLookUp, txt_Tentk, MadtpnLabel, MaytcpLookUp, TenytcpText, CreateYtcpButton, MaCtLabel, MaCtLookUp, TenctText, CreateCtButton,
            VndDuNoLabel, VndDuNoText, VndDuCoLabel, VndDuCoText, CheckAnUsd, UsdDuNoLabel, UsdDuNoText, UsdDuCoLabel, txt_UsdDuCo, ListRefreshButton, NextDtButton, SaveButton, CmdThoat})
        '
        'KtcpGrid: the year's lines
        '
        KtcpGrid.Bounds = New Rectangle(12, 220, 696, 288)
        KtcpGrid.MainView = KtcpGridView
        KtcpGridView.OptionsBehavior.Editable = False
        KtcpGridView.Columns.AddRange(New GridColumn() {GridOnlyColumn("Tk", "Tài khoản", 0, 80), GridOnlyColumn("Ma_ytcp", "Yếu tố CP", 1, 80), GridOnlyColumn("Ma_ct", "Mã CT", 2, 60),
            GridOnlyColumn("Du_no", "Dư nợ", 3, 110), GridOnlyColumn("Du_co", "Dư có", 4, 110), GridOnlyColumn("Du_no_nt", "Dư nợ USD", 5, 90), GridOnlyColumn("Du_co_nt", "Dư có USD", 6, 90)})
        AcceptButton = SaveButton
        ClientSize = New Size(720, 520)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Nhập số dư đầu năm chi phí"
        Controls.AddRange(New Control() {DetailGroup, KtcpGrid})
        Name = "LedgerEntryForm"
        ResumeLayout(False)
    End Sub

End Class
