Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DebtEntryForm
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
        GroupControl2 = New GroupControl() : MadtpnLabel = New LabelControl() : TargetLookUp = New GridLookUpEdit() : Cbo_Madtgt_View = New GridView()
        LabelControl4 = New LabelControl() : TargetNameEdit = New TextEdit() : CmdThemDTPN = New SimpleButton() : MatkLabel = New LabelControl()
        StageLookUp = New GridLookUpEdit() : StageLookUpView = New GridView() : DebtLabel = New LabelControl() : DdDnNlEdit = New TextEdit()
        LabelControl1 = New LabelControl() : DdDnNcEdit = New TextEdit() : LabelControl2 = New LabelControl() : DdDnSxcEdit = New TextEdit()
        LabelControl3 = New LabelControl() : DdDnTongEdit = New TextEdit() : DebtGrid = New GridControl() : DebtGridView = New GridView()
        CmdNextDt = New SimpleButton() : CmdSave = New SimpleButton() : CmdRefresh = New SimpleButton() : CmdExit = New SimpleButton()
        SuspendLayout()
        GroupControl2.Bounds = New Rectangle(12, 12, 596, 140)
        GroupControl2.Text = "Dở dang đầu kỳ theo đối tượng tính giá thành"
        GroupControl2.Controls.AddRange(New Control() {MadtpnLabel, TargetLookUp, LabelControl4, TargetNameEdit, CmdThemDTPN, MatkLabel, StageLookUp, DebtLabel, DdDnNlEdit, LabelControl1, DdDnNcEdit, LabelControl2, DdDnSxcEdit, LabelControl3, DdDnTongEdit})
        MadtpnLabel.Location = New Point(10, 30)
        MadtpnLabel.Text = "Đối tượng"
        TargetLookUp.Bounds = New Rectangle(90, 27, 110, 20)
        TargetLookUp.Properties.View = Cbo_Madtgt_View
        LabelControl4.Location = New Point(210, 30)
        LabelControl4.Text = "Tên"
        TargetNameEdit.Bounds = New Rectangle(240, 27, 230, 20)
        CmdThemDTPN.Bounds = New Rectangle(480, 25, 106, 24)
        CmdThemDTPN.Text = "Thêm đối tượng"
        MatkLabel.Location = New Point(10, 58)
        MatkLabel.Text = "Giai đoạn"
        StageLookUp.Bounds = New Rectangle(90, 55, 110, 20)
        StageLookUp.Properties.View = StageLookUpView
        DebtLabel.Location = New Point(10, 86)
        DebtLabel.Text = "Nguyên vật liệu"
        DdDnNlEdit.Bounds = New Rectangle(110, 83, 130, 20)
        LabelControl1.Location = New Point(260, 86)
        LabelControl1.Text = "Nhân công"
        DdDnNcEdit.Bounds = New Rectangle(340, 83, 130, 20)
        LabelControl2.Location = New Point(10, 112)
        LabelControl2.Text = "Sản xuất chung"
        DdDnSxcEdit.Bounds = New Rectangle(110, 109, 130, 20)
        LabelControl3.Location = New Point(260, 112)
        LabelControl3.Text = "Tổng cộng"
        DdDnTongEdit.Bounds = New Rectangle(340, 109, 130, 20)
        DebtGrid.Bounds = New Rectangle(12, 160, 596, 220)
        DebtGrid.MainView = DebtGridView
        CmdNextDt.Bounds = New Rectangle(248, 390, 86, 26)
        CmdNextDt.Text = "Tiếp"
        CmdSave.Bounds = New Rectangle(340, 390, 86, 26)
        CmdSave.Text = "Lưu"
        CmdRefresh.Bounds = New Rectangle(432, 390, 86, 26)
        CmdRefresh.Text = "Nạp lại"
        CmdExit.Bounds = New Rectangle(522, 390, 86, 26)
        CmdExit.Text = "Thoát"
        ClientSize = New Size(620, 426)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Dở dang đầu kỳ theo đối tượng"
        Controls.AddRange(New Control() {GroupControl2, DebtGrid, CmdNextDt, CmdSave, CmdRefresh, CmdExit})
        Name = "DebtEntryForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MadtpnLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmdNextDt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TargetLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Cbo_Madtgt_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TargetNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MatkLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StageLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents StageLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DebtLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DdDnNlEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmdThemDTPN As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DebtGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DebtGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DdDnTongEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DdDnSxcEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DdDnNcEdit As DevExpress.XtraEditors.TextEdit
End Class
