Imports DevExpress.XtraNavBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NavigationMenuForm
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
        Me.NavBarControl = New NavBarControl()
        Me.Group1 = New NavBarGroup()
        Me.NavItemG101 = New NavBarItem()
        Me.NavItemG102 = New NavBarItem()
        Me.NavItemG103 = New NavBarItem()
        Me.NavItemG104 = New NavBarItem()
        Me.Group2 = New NavBarGroup()
        Me.NavItemG201 = New NavBarItem()
        Me.NavItemG202 = New NavBarItem()
        Me.NavItemG203 = New NavBarItem()
        Me.NavItemG204 = New NavBarItem()
        Me.NavItemG205 = New NavBarItem()
        Me.NavItemG206 = New NavBarItem()
        Me.Group4 = New NavBarGroup()
        Me.NavItemG401 = New NavBarItem()
        Me.NavItemG402 = New NavBarItem()
        Me.NavItemG403 = New NavBarItem()
        Me.NavItemG404 = New NavBarItem()
        Me.Group5 = New NavBarGroup()
        Me.NavItemG405 = New NavBarItem()
        Me.NavItemG406 = New NavBarItem()
        Me.NavItemG407 = New NavBarItem()
        Me.CmdHelp = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.CboGiaidoan = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtThang = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtChedoKt = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "Quy trình kế toán"
        Me.LabelControl2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.CboGiaidoan)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.TxtThang)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.TxtChedoKt)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 40)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(360, 130)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Kỳ làm việc"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(10, 26)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Giai đoạn:"
        '
        'CboGiaidoan
        '
        Me.CboGiaidoan.Location = New System.Drawing.Point(120, 22)
        Me.CboGiaidoan.Name = "CboGiaidoan"
        Me.CboGiaidoan.Properties.Items.AddRange(New Object() {"1. Khai báo danh mục", "2. Nhập phát sinh", "3. Xử lý cuối kỳ", "4. Báo cáo"})
        Me.CboGiaidoan.Size = New System.Drawing.Size(228, 20)
        Me.CboGiaidoan.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(10, 54)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Text = "Tháng làm việc:"
        '
        'TxtThang
        '
        Me.TxtThang.Location = New System.Drawing.Point(120, 54)
        Me.TxtThang.Name = "TxtThang"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(10, 78)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Text = "Chế độ kế toán:"
        '
        'TxtChedoKt
        '
        Me.TxtChedoKt.Location = New System.Drawing.Point(120, 78)
        Me.TxtChedoKt.Name = "TxtChedoKt"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(10, 102)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Text = "Cơ sở dữ liệu:"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(120, 102)
        Me.LabelControl6.Name = "LabelControl6"
        '
        'NavBarControl
        '
        Me.NavBarControl.Items.AddRange(New NavBarItem() {Me.NavItemG101, Me.NavItemG102, Me.NavItemG103, Me.NavItemG104, Me.NavItemG201, Me.NavItemG202, Me.NavItemG203, Me.NavItemG204, Me.NavItemG205, Me.NavItemG206, Me.NavItemG401, Me.NavItemG402, Me.NavItemG403, Me.NavItemG404, Me.NavItemG405, Me.NavItemG406, Me.NavItemG407})
        Me.NavBarControl.Groups.AddRange(New NavBarGroup() {Me.Group1, Me.Group2, Me.Group4, Me.Group5})
        Me.NavBarControl.Location = New System.Drawing.Point(12, 178)
        Me.NavBarControl.Name = "NavBarControl"
        Me.NavBarControl.Size = New System.Drawing.Size(360, 380)
        Me.NavBarControl.TabIndex = 1
        '
        'Group1
        '
        Me.Group1.Caption = "1. Khai báo danh mục"
        Me.Group1.ItemLinks.AddRange(New NavBarItemLink() {New NavBarItemLink(Me.NavItemG101), New NavBarItemLink(Me.NavItemG102), New NavBarItemLink(Me.NavItemG103), New NavBarItemLink(Me.NavItemG104)})
        '
        'Group2
        '
        Me.Group2.Caption = "2. Nhập phát sinh"
        Me.Group2.ItemLinks.AddRange(New NavBarItemLink() {New NavBarItemLink(Me.NavItemG201), New NavBarItemLink(Me.NavItemG202), New NavBarItemLink(Me.NavItemG203), New NavBarItemLink(Me.NavItemG204), New NavBarItemLink(Me.NavItemG205), New NavBarItemLink(Me.NavItemG206)})
        '
        'Group4
        '
        Me.Group4.Caption = "3. Xử lý cuối kỳ"
        Me.Group4.ItemLinks.AddRange(New NavBarItemLink() {New NavBarItemLink(Me.NavItemG401), New NavBarItemLink(Me.NavItemG402), New NavBarItemLink(Me.NavItemG403), New NavBarItemLink(Me.NavItemG404)})
        '
        'Group5
        '
        Me.Group5.Caption = "4. Báo cáo"
        Me.Group5.ItemLinks.AddRange(New NavBarItemLink() {New NavBarItemLink(Me.NavItemG405), New NavBarItemLink(Me.NavItemG406), New NavBarItemLink(Me.NavItemG407)})
        '
        'CmdHelp
        '
        Me.CmdHelp.Location = New System.Drawing.Point(272, 566)
        Me.CmdHelp.Name = "CmdHelp"
        Me.CmdHelp.Size = New System.Drawing.Size(100, 26)
        Me.CmdHelp.TabIndex = 2
        Me.CmdHelp.Text = "Trợ giúp"
        '
        'NavigationMenuForm
        '
        Me.ClientSize = New System.Drawing.Size(384, 604)
        Me.Controls.Add(Me.NavBarControl)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.CmdHelp)
        Me.Name = "NavigationMenuForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Thực đơn điều hướng"
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub


    Friend WithEvents NavItemG101 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents Group2 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavItemG202 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavItemG203 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavItemG204 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Group1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents Group4 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents Group5 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavItemG401 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavItemG402 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavItemG403 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavItemG404 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavItemG405 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavItemG406 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents CmdHelp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TxtThang As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtChedoKt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CboGiaidoan As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents NavItemG102 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavItemG205 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavItemG103 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavItemG201 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavItemG407 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavItemG206 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavItemG104 As DevExpress.XtraNavBar.NavBarItem
End Class
