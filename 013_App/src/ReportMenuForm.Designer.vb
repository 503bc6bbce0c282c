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
