Imports DevExpress.XtraNavBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class MainMenuForm2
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.NavBarControl1 = New NavBarControl()
        Me.MenuGroup1 = New NavBarGroup()
        Me.Group1Item1 = New NavBarItem()
        Me.Group1Item2 = New NavBarItem()
        Me.Group1Item3 = New NavBarItem()
        Me.Group1Item4 = New NavBarItem()
        Me.Group1Item5 = New NavBarItem()
        Me.Group1Item6 = New NavBarItem()
        Me.Group1Item7 = New NavBarItem()
        Me.Group1Item8 = New NavBarItem()
        Me.Group1Item9 = New NavBarItem()
        Me.MenuGroup2 = New NavBarGroup()
        Me.Group2Item1 = New NavBarItem()
        Me.Group2Item2 = New NavBarItem()
        Me.Group2Item3 = New NavBarItem()
        Me.Group2Item4 = New NavBarItem()
        Me.Group2Item5 = New NavBarItem()
        Me.Group2Item6 = New NavBarItem()
        Me.MenuGroup4 = New NavBarGroup()
        Me.Group4Item1 = New NavBarItem()
        Me.Group4Item2 = New NavBarItem()
        Me.Group4Item3 = New NavBarItem()
        Me.Group4Item4 = New NavBarItem()
        Me.Group4Item5 = New NavBarItem()
        Me.MenuGroup5 = New NavBarGroup()
        Me.Group3Item1 = New NavBarItem()
        Me.Group3Item2 = New NavBarItem()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.HelpButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Thực đơn chính"
        '
        'NavBarControl1
        '
        Me.NavBarControl1.Items.AddRange(New NavBarItem() {Me.Group1Item1, Me.Group1Item2, Me.Group1Item3, Me.Group1Item4, Me.Group1Item5, Me.Group1Item6, Me.Group1Item7, Me.Group1Item8, Me.Group1Item9, Me.Group2Item1, Me.Group2Item2, Me.Group2Item3, Me.Group2Item4, Me.Group2Item5, Me.Group2Item6, Me.Group4Item1, Me.Group4Item2, Me.Group4Item3, Me.Group4Item4, Me.Group4Item5, Me.Group3Item1, Me.Group3Item2})
        Me.NavBarControl1.Groups.AddRange(New NavBarGroup() {Me.MenuGroup1, Me.MenuGroup2, Me.MenuGroup4, Me.MenuGroup5})
        Me.NavBarControl1.Location = New System.Drawing.Point(12, 44)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.Size = New System.Drawing.Size(360, 500)
        Me.NavBarControl1.TabIndex = 0
        '
        'MenuGroup1
        '
        Me.MenuGroup1.Caption = "Tài sản và chi phí"
        Me.MenuGroup1.ItemLinks.AddRange(New NavBarItemLink() {New NavBarItemLink(Me.Group1Item1), New NavBarItemLink(Me.Group1Item2), New NavBarItemLink(Me.Group1Item3), New NavBarItemLink(Me.Group1Item4), New NavBarItemLink(Me.Group1Item5), New NavBarItemLink(Me.Group1Item6), New NavBarItemLink(Me.Group1Item7), New NavBarItemLink(Me.Group1Item8), New NavBarItemLink(Me.Group1Item9)})
        '
        'MenuGroup2
        '
        Me.MenuGroup2.Caption = "Lương"
        Me.MenuGroup2.ItemLinks.AddRange(New NavBarItemLink() {New NavBarItemLink(Me.Group2Item1), New NavBarItemLink(Me.Group2Item2), New NavBarItemLink(Me.Group2Item3), New NavBarItemLink(Me.Group2Item4), New NavBarItemLink(Me.Group2Item5), New NavBarItemLink(Me.Group2Item6)})
        '
        'MenuGroup4
        '
        Me.MenuGroup4.Caption = "Xử lý cuối kỳ"
        Me.MenuGroup4.ItemLinks.AddRange(New NavBarItemLink() {New NavBarItemLink(Me.Group4Item1), New NavBarItemLink(Me.Group4Item2), New NavBarItemLink(Me.Group4Item3), New NavBarItemLink(Me.Group4Item4), New NavBarItemLink(Me.Group4Item5)})
        '
        'MenuGroup5
        '
        Me.MenuGroup5.Caption = "Hệ thống"
        Me.MenuGroup5.ItemLinks.AddRange(New NavBarItemLink() {New NavBarItemLink(Me.Group3Item1), New NavBarItemLink(Me.Group3Item2)})
        '
        'HelpButton
        '
        Me.HelpButton.Location = New System.Drawing.Point(272, 552)
        Me.HelpButton.Name = "HelpButton"
        Me.HelpButton.Size = New System.Drawing.Size(100, 26)
        Me.HelpButton.TabIndex = 1
        Me.HelpButton.Text = "Trợ giúp"
        '
        'MainMenuForm2
        '
        Me.ClientSize = New System.Drawing.Size(384, 590)
        Me.Controls.Add(Me.NavBarControl1)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.HelpButton)
        Me.Name = "MainMenuForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Thực đơn chính (mẫu 2)"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub


    Friend WithEvents MenuGroup4 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents Group3Item1 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group3Item2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group2Item6 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group4Item1 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents MenuGroup5 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents Group1Item1 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group1Item2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents MenuGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents Group1Item3 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group1Item4 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents MenuGroup2 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents Group2Item2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group2Item3 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Group2Item4 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group2Item5 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group1Item5 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group1Item6 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Group2Item1 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group1Item7 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group1Item8 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group1Item9 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group4Item2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group4Item3 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group4Item4 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group4Item5 As DevExpress.XtraNavBar.NavBarItem
End Class
