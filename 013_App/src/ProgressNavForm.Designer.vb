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
End Class
