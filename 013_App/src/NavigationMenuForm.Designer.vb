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
