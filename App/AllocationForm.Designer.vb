Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllocationForm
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
        GroupControl = New GroupControl() : PhanBoOption = New RadioGroup() : TknoOption = New RadioGroup() : LayDienGiaiOption = New RadioGroup()
        PnkGrid = New GridControl() : PnkGridView = New GridView() : CtuPbGrid = New GridControl() : CtuPbGridView = New GridView()
        ProcessButton = New SimpleButton() : Cmd_Thoat = New SimpleButton()
        SuspendLayout()
        GroupControl.Bounds = New Rectangle(12, 8, 600, 96)
        GroupControl.Text = "Phân bổ theo hệ số (tháng làm việc)"
        GroupControl.Controls.AddRange(New Control() {PhanBoOption, TknoOption, LayDienGiaiOption})
        PhanBoOption.Bounds = New Rectangle(10, 22, 190, 68)
        PhanBoOption.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "TK 621"), New RadioGroupItem(1, "TK 622"), New RadioGroupItem(2, "TK 627")})
        TknoOption.Bounds = New Rectangle(205, 22, 190, 68)
        TknoOption.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Nợ TK 154"), New RadioGroupItem(1, "Nợ TK 631")})
        LayDienGiaiOption.Bounds = New Rectangle(400, 22, 190, 68)
        LayDienGiaiOption.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Diễn giải kết chuyển"), New RadioGroupItem(1, "Không diễn giải")})
        For Each r In {PhanBoOption, TknoOption, LayDienGiaiOption}
            r.SelectedIndex = 0
        Next
        PnkGrid.Bounds = New Rectangle(12, 110, 600, 150)
        PnkGrid.MainView = PnkGridView
        CtuPbGrid.Bounds = New Rectangle(12, 266, 600, 180)
        CtuPbGrid.MainView = CtuPbGridView : CtuPbGridView.OptionsBehavior.Editable = False
        ProcessButton.Bounds = New Rectangle(442, 454, 80, 26)
        ProcessButton.Text = "Phân bổ"
        Cmd_Thoat.Bounds = New Rectangle(532, 454, 80, 26)
        Cmd_Thoat.Text = "Thoát"
        ClientSize = New Size(624, 490)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Phân bổ chi phí theo hệ số"
        Controls.AddRange(New Control() {GroupControl, PnkGrid, CtuPbGrid, ProcessButton, Cmd_Thoat})
        Name = "AllocationForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents CtuPbGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents CtuPbGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PnkGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents PnkGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PhanBoOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayDienGiaiOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TknoOption As DevExpress.XtraEditors.RadioGroup
End Class
