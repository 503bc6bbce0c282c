Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class ProgressNavForm
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents Group4 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents G3_01 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents G3_02 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents G2_06 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents G4_01 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group5 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents G1_01 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents G1_02 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents G1_03 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents G1_04 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents Group2 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents G2_02 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents G2_03 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents G2_04 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents G2_05 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents G1_05 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents G1_06 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents CmdHelp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents G2_01 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents G1_07 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents G1_08 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents G1_09 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents G4_02 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents G4_03 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents G4_04 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TxtChedoKT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CboGiaidoan As System.Windows.Forms.ComboBox
    Friend WithEvents txt_Thang As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents G1_10 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents G4_05 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents G1_11 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents G3_03 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents G4_06 As DevExpress.XtraNavBar.NavBarItem
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        LabelControl1 = New LabelControl()
        GroupControl1 = New GroupControl()
        LabelControl2 = New LabelControl()
        CboGiaidoan = New ComboBox()
        LabelControl3 = New LabelControl()
        txt_Thang = New LabelControl()
        LabelControl5 = New LabelControl()
        TxtChedoKT = New LabelControl()
        NavBarControl1 = New NavBarControl()
        Group1 = New NavBarGroup()
        G1_01 = New NavBarItem()
        G1_02 = New NavBarItem()
        G1_03 = New NavBarItem()
        G1_04 = New NavBarItem()
        G1_05 = New NavBarItem()
        G1_06 = New NavBarItem()
        G1_07 = New NavBarItem()
        G1_08 = New NavBarItem()
        G1_09 = New NavBarItem()
        G1_10 = New NavBarItem()
        G1_11 = New NavBarItem()
        Group2 = New NavBarGroup()
        G2_01 = New NavBarItem()
        G2_02 = New NavBarItem()
        G2_03 = New NavBarItem()
        G2_04 = New NavBarItem()
        G2_05 = New NavBarItem()
        G2_06 = New NavBarItem()
        Group4 = New NavBarGroup()
        G3_01 = New NavBarItem()
        G3_02 = New NavBarItem()
        G3_03 = New NavBarItem()
        Group5 = New NavBarGroup()
        G4_01 = New NavBarItem()
        G4_02 = New NavBarItem()
        G4_03 = New NavBarItem()
        G4_04 = New NavBarItem()
        G4_05 = New NavBarItem()
        G4_06 = New NavBarItem()
        CmdHelp = New SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 12)
        LabelControl1.Text = "Quy trình kế toán"
        LabelControl1.Font = New Font("Tahoma", 12!, FontStyle.Bold)
        '
        'GroupControl1
        '
        GroupControl1.Bounds = New Rectangle(12, 40, 360, 106)
        GroupControl1.Text = "Kỳ làm việc"
        LabelControl2.Location = New Point(10, 26)
        LabelControl2.Text = "Giai đoạn:"
        CboGiaidoan.Bounds = New Rectangle(120, 22, 228, 21)
        CboGiaidoan.DropDownStyle = ComboBoxStyle.DropDownList
        CboGiaidoan.Items.AddRange(New Object() {"1. Khai báo danh mục", "2. Nhập phát sinh", "3. Xử lý cuối kỳ", "4. Báo cáo"})
        LabelControl3.Location = New Point(10, 54)
        LabelControl3.Text = "Tháng làm việc:"
        txt_Thang.Location = New Point(120, 54)
        LabelControl5.Location = New Point(10, 78)
        LabelControl5.Text = "Chế độ kế toán:"
        TxtChedoKT.Location = New Point(120, 78)
        GroupControl1.Controls.AddRange(New Control() {LabelControl2, CboGiaidoan, LabelControl3, txt_Thang, LabelControl5, TxtChedoKT})
        '
        'NavBarControl1: one group per stage; each link does what the main window's item does
        '
        NavBarControl1.Bounds = New Rectangle(12, 154, 360, 404)
        NavBarControl1.Items.AddRange(New NavBarItem() {G1_01, G1_02, G1_03, G1_04, G1_05, G1_06, G1_07, G1_08, G1_09, G1_10, G1_11, G2_01, G2_02, G2_03, G2_04, G2_05, G2_06, G3_01, G3_02, G3_03, G4_01, G4_02, G4_03, G4_04, G4_05, G4_06})
        NavBarControl1.Groups.AddRange(New NavBarGroup() {Group1, Group2, Group4, Group5})
        Group1.Caption = "1. Khai báo danh mục"
        Group1.ItemLinks.AddRange(New NavBarItemLink() {New NavBarItemLink(G1_01), New NavBarItemLink(G1_02), New NavBarItemLink(G1_03), New NavBarItemLink(G1_04), New NavBarItemLink(G1_05), New NavBarItemLink(G1_06), New NavBarItemLink(G1_07), New NavBarItemLink(G1_08), New NavBarItemLink(G1_09), New NavBarItemLink(G1_10), New NavBarItemLink(G1_11)})
        Group2.Caption = "2. Nhập phát sinh"
        Group2.ItemLinks.AddRange(New NavBarItemLink() {New NavBarItemLink(G2_01), New NavBarItemLink(G2_02), New NavBarItemLink(G2_03), New NavBarItemLink(G2_04), New NavBarItemLink(G2_05), New NavBarItemLink(G2_06)})
        Group4.Caption = "3. Xử lý cuối kỳ"
        Group4.ItemLinks.AddRange(New NavBarItemLink() {New NavBarItemLink(G3_01), New NavBarItemLink(G3_02), New NavBarItemLink(G3_03)})
        Group5.Caption = "4. Báo cáo"
        Group5.ItemLinks.AddRange(New NavBarItemLink() {New NavBarItemLink(G4_01), New NavBarItemLink(G4_02), New NavBarItemLink(G4_03), New NavBarItemLink(G4_04), New NavBarItemLink(G4_05), New NavBarItemLink(G4_06)})
        CmdHelp.Bounds = New Rectangle(272, 566, 100, 26)
        CmdHelp.Text = "Trợ giúp"
        ClientSize = New Size(384, 604)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Quy trình kế toán"
        Controls.AddRange(New Control() {LabelControl1, GroupControl1, NavBarControl1, CmdHelp})
        Name = "ProgressNavForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
