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
