Imports DevExpress.XtraNavBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportMenuForm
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
        Me.NavBar = New NavBarControl()
        Me.GroupOne = New NavBarGroup()
        Me.GroupOneItemZero = New NavBarItem()
        Me.GroupOneItemOne = New NavBarItem()
        Me.GroupOneItemTwo = New NavBarItem()
        Me.GroupOneItemThree = New NavBarItem()
        Me.GroupOneItemFour = New NavBarItem()
        Me.GroupOneItemFive = New NavBarItem()
        Me.GroupOneItemSix = New NavBarItem()
        Me.GroupTwo = New NavBarGroup()
        Me.GroupTwoItemOne = New NavBarItem()
        Me.GroupTwoItemTwo = New NavBarItem()
        Me.GroupTwoItemThree = New NavBarItem()
        Me.GroupTwoItemFour = New NavBarItem()
        Me.GroupThree = New NavBarGroup()
        Me.GroupThreeItemOne = New NavBarItem()
        Me.GroupFour = New NavBarGroup()
        Me.GroupFourItemOne = New NavBarItem()
        Me.GroupFourItemTwo = New NavBarItem()
        Me.GroupFive = New NavBarGroup()
        Me.GroupFiveItemOne = New NavBarItem()
        Me.GroupFiveItemTwo = New NavBarItem()
        Me.HeaderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.HelpButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'HeaderLabel
        '
        Me.HeaderLabel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderLabel.Location = New System.Drawing.Point(12, 12)
        Me.HeaderLabel.Name = "HeaderLabel"
        Me.HeaderLabel.Text = "Báo cáo"
        '
        'NavBar
        '
        Me.NavBar.Items.AddRange(New NavBarItem() {Me.GroupOneItemZero, Me.GroupOneItemOne, Me.GroupOneItemTwo, Me.GroupOneItemThree, Me.GroupOneItemFour, Me.GroupOneItemFive, Me.GroupOneItemSix, Me.GroupTwoItemOne, Me.GroupTwoItemTwo, Me.GroupTwoItemThree, Me.GroupTwoItemFour, Me.GroupThreeItemOne, Me.GroupFourItemOne, Me.GroupFourItemTwo, Me.GroupFiveItemOne, Me.GroupFiveItemTwo})
        Me.NavBar.Groups.AddRange(New NavBarGroup() {Me.GroupOne, Me.GroupTwo, Me.GroupThree, Me.GroupFour, Me.GroupFive})
        Me.NavBar.Location = New System.Drawing.Point(12, 44)
        Me.NavBar.Name = "NavBar"
        Me.NavBar.Size = New System.Drawing.Size(360, 500)
        Me.NavBar.TabIndex = 0
        '
        'GroupOne
        '
        Me.GroupOne.Caption = "Sổ kế toán"
        Me.GroupOne.ItemLinks.AddRange(New NavBarItemLink() {New NavBarItemLink(Me.GroupOneItemZero), New NavBarItemLink(Me.GroupOneItemOne), New NavBarItemLink(Me.GroupOneItemTwo), New NavBarItemLink(Me.GroupOneItemThree), New NavBarItemLink(Me.GroupOneItemFour), New NavBarItemLink(Me.GroupOneItemFive), New NavBarItemLink(Me.GroupOneItemSix)})
        '
        'GroupTwo
        '
        Me.GroupTwo.Caption = "Sổ công nợ"
        Me.GroupTwo.ItemLinks.AddRange(New NavBarItemLink() {New NavBarItemLink(Me.GroupTwoItemOne), New NavBarItemLink(Me.GroupTwoItemTwo), New NavBarItemLink(Me.GroupTwoItemThree), New NavBarItemLink(Me.GroupTwoItemFour)})
        '
        'GroupThree
        '
        Me.GroupThree.Caption = "Sổ hàng tồn kho"
        Me.GroupThree.ItemLinks.AddRange(New NavBarItemLink() {New NavBarItemLink(Me.GroupThreeItemOne)})
        '
        'GroupFour
        '
        Me.GroupFour.Caption = "Báo cáo tài chính"
        Me.GroupFour.ItemLinks.AddRange(New NavBarItemLink() {New NavBarItemLink(Me.GroupFourItemOne), New NavBarItemLink(Me.GroupFourItemTwo)})
        '
        'GroupFive
        '
        Me.GroupFive.Caption = "Báo cáo thuế"
        Me.GroupFive.ItemLinks.AddRange(New NavBarItemLink() {New NavBarItemLink(Me.GroupFiveItemOne), New NavBarItemLink(Me.GroupFiveItemTwo)})
        '
        'HelpButton
        '
        Me.HelpButton.Location = New System.Drawing.Point(272, 552)
        Me.HelpButton.Name = "HelpButton"
        Me.HelpButton.Size = New System.Drawing.Size(100, 26)
        Me.HelpButton.TabIndex = 1
        Me.HelpButton.Text = "Trợ giúp"
        '
        'ReportMenuForm
        '
        Me.ClientSize = New System.Drawing.Size(384, 590)
        Me.Controls.Add(Me.NavBar)
        Me.Controls.Add(Me.HeaderLabel)
        Me.Controls.Add(Me.HelpButton)
        Me.Name = "ReportMenuForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Thực đơn báo cáo"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub


    Friend WithEvents GroupFour As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents GroupFourItemOne As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents GroupFourItemTwo As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents GroupThreeItemOne As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents GroupThree As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents GroupFiveItemTwo As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents GroupFiveItemOne As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents GroupFive As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents GroupOneItemOne As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents GroupOneItemTwo As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents GroupOne As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents GroupOneItemThree As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents GroupOneItemFour As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBar As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents GroupTwo As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents GroupTwoItemOne As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents GroupTwoItemTwo As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupOneItemZero As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents GroupTwoItemThree As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents GroupTwoItemFour As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents GroupOneItemFive As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents GroupOneItemSix As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
End Class
