Imports DevExpress.XtraNavBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StageNavigationForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.NavBar = New NavBarControl()
        Me.Group1 = New NavBarGroup()
        Me.G1_01 = New NavBarItem()
        Me.Group1Item02 = New NavBarItem()
        Me.Group1Item03 = New NavBarItem()
        Me.Group1Item04 = New NavBarItem()
        Me.Group1Item07 = New NavBarItem()
        Me.Group1Item08 = New NavBarItem()
        Me.Group1Item09 = New NavBarItem()
        Me.Group2 = New NavBarGroup()
        Me.Group2Item01 = New NavBarItem()
        Me.G2_02 = New NavBarItem()
        Me.Group2Item03 = New NavBarItem()
        Me.Group2Item04 = New NavBarItem()
        Me.G2_05 = New NavBarItem()
        Me.Group2Item06 = New NavBarItem()
        Me.Group4 = New NavBarGroup()
        Me.Group4Item01 = New NavBarItem()
        Me.Group4Item02 = New NavBarItem()
        Me.Group4Item03 = New NavBarItem()
        Me.Group4Item04 = New NavBarItem()
        Me.G4_05 = New NavBarItem()
        Me.Group5 = New NavBarGroup()
        Me.Group3Item01 = New NavBarItem()
        Me.Group3Item02 = New NavBarItem()
        Me.Group3Item03 = New NavBarItem()
        Me.Label1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupPanel = New DevExpress.XtraEditors.GroupControl()
        Me.Label2 = New DevExpress.XtraEditors.LabelControl()
        Me.StageCombo = New System.Windows.Forms.ComboBox()
        Me.Label3 = New DevExpress.XtraEditors.LabelControl()
        Me.ModeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.Label5 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_Thang = New DevExpress.XtraEditors.LabelControl()
        Me.HelpButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Các giai đoạn kế toán"
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        '
        'GroupPanel
        '
        Me.GroupPanel.Controls.Add(Me.Label2)
        Me.GroupPanel.Controls.Add(Me.StageCombo)
        Me.GroupPanel.Controls.Add(Me.Label3)
        Me.GroupPanel.Controls.Add(Me.ModeLabel)
        Me.GroupPanel.Controls.Add(Me.Label5)
        Me.GroupPanel.Controls.Add(Me.txt_Thang)
        Me.GroupPanel.Location = New System.Drawing.Point(12, 40)
        Me.GroupPanel.Name = "GroupPanel"
        Me.GroupPanel.Size = New System.Drawing.Size(360, 106)
        Me.GroupPanel.TabIndex = 0
        Me.GroupPanel.Text = "Giai đoạn làm việc"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Giai đoạn:"
        '
        'StageCombo
        '
        Me.StageCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StageCombo.Items.AddRange(New Object() {"1. Danh mục", "2. Nhập liệu", "3. Cuối kỳ", "4. Sổ sách"})
        Me.StageCombo.Location = New System.Drawing.Point(100, 22)
        Me.StageCombo.Name = "StageCombo"
        Me.StageCombo.Size = New System.Drawing.Size(248, 21)
        Me.StageCombo.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Chế độ:"
        '
        'ModeLabel
        '
        Me.ModeLabel.Location = New System.Drawing.Point(100, 54)
        Me.ModeLabel.Name = "ModeLabel"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Tháng làm việc:"
        '
        'txt_Thang
        '
        Me.txt_Thang.Location = New System.Drawing.Point(100, 78)
        Me.txt_Thang.Name = "txt_Thang"
        '
        'NavBar
        '
        Me.NavBar.Items.AddRange(New NavBarItem() {Me.G1_01, Me.Group1Item02, Me.Group1Item03, Me.Group1Item04, Me.Group1Item07, Me.Group1Item08, Me.Group1Item09, Me.Group2Item01, Me.G2_02, Me.Group2Item03, Me.Group2Item04, Me.G2_05, Me.Group2Item06, Me.Group4Item01, Me.Group4Item02, Me.Group4Item03, Me.Group4Item04, Me.G4_05, Me.Group3Item01, Me.Group3Item02, Me.Group3Item03})
        Me.NavBar.Groups.AddRange(New NavBarGroup() {Me.Group1, Me.Group2, Me.Group4, Me.Group5})
        Me.NavBar.Location = New System.Drawing.Point(12, 154)
        Me.NavBar.Name = "NavBar"
        Me.NavBar.Size = New System.Drawing.Size(360, 400)
        Me.NavBar.TabIndex = 1
        '
        'Group1
        '
        Me.Group1.Caption = "1. Danh mục"
        Me.Group1.ItemLinks.AddRange(New NavBarItemLink() {New NavBarItemLink(Me.G1_01), New NavBarItemLink(Me.Group1Item02), New NavBarItemLink(Me.Group1Item03), New NavBarItemLink(Me.Group1Item04), New NavBarItemLink(Me.Group1Item07), New NavBarItemLink(Me.Group1Item08), New NavBarItemLink(Me.Group1Item09)})
        '
        'Group2
        '
        Me.Group2.Caption = "2. Nhập liệu"
        Me.Group2.ItemLinks.AddRange(New NavBarItemLink() {New NavBarItemLink(Me.Group2Item01), New NavBarItemLink(Me.G2_02), New NavBarItemLink(Me.Group2Item03), New NavBarItemLink(Me.Group2Item04), New NavBarItemLink(Me.G2_05), New NavBarItemLink(Me.Group2Item06)})
        '
        'Group4
        '
        Me.Group4.Caption = "3. Cuối kỳ"
        Me.Group4.ItemLinks.AddRange(New NavBarItemLink() {New NavBarItemLink(Me.Group4Item01), New NavBarItemLink(Me.Group4Item02), New NavBarItemLink(Me.Group4Item03), New NavBarItemLink(Me.Group4Item04), New NavBarItemLink(Me.G4_05)})
        '
        'Group5
        '
        Me.Group5.Caption = "4. Sổ sách"
        Me.Group5.ItemLinks.AddRange(New NavBarItemLink() {New NavBarItemLink(Me.Group3Item01), New NavBarItemLink(Me.Group3Item02), New NavBarItemLink(Me.Group3Item03)})
        '
        'HelpButton
        '
        Me.HelpButton.Location = New System.Drawing.Point(272, 562)
        Me.HelpButton.Name = "HelpButton"
        Me.HelpButton.Size = New System.Drawing.Size(100, 26)
        Me.HelpButton.TabIndex = 2
        Me.HelpButton.Text = "Trợ giúp"
        '
        'StageNavigationForm
        '
        Me.ClientSize = New System.Drawing.Size(384, 600)
        Me.Controls.Add(Me.NavBar)
        Me.Controls.Add(Me.GroupPanel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.HelpButton)
        Me.Name = "StageNavigationForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Thực đơn giai đoạn"
        Me.GroupPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Group4 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents Group3Item01 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group3Item02 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group2Item06 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group4Item01 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group5 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents G1_01 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group1Item02 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents Group1Item03 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group1Item04 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBar As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents Group2 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents G2_02 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group2Item03 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Group2Item04 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents G2_05 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Group2Item01 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group1Item07 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group1Item08 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group1Item09 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group4Item02 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group4Item03 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group4Item04 As DevExpress.XtraNavBar.NavBarItem
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupPanel As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ModeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StageCombo As System.Windows.Forms.ComboBox
    Friend WithEvents txt_Thang As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents G4_05 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group3Item03 As DevExpress.XtraNavBar.NavBarItem


End Class
