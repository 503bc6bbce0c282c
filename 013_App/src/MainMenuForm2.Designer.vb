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
