<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TabbedNavigationForm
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

    Friend WithEvents HeaderLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents SharedControlsPage As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents FourthTabPage As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Protected WithEvents NavigationExplorerBar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
End Class
