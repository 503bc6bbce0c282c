<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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

    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabSharedControlsPage As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents EB_Tab1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Public WithEvents ExplorerBarTab2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Public WithEvents ExplorerBarTab3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Public WithEvents ExplorerBarTab4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents ExplorerBarMe As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents Label1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SmartProDropDown As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents DynamicReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenTeamViewerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdChuyenThang As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenBravaliaButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CostButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DataTransferButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContactButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ServerNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DataNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PeriodLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UserNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CompanyNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MainPopupMenu As DevExpress.XtraBars.PopupMenu
    Friend WithEvents SmartBarButton1 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents SmartBarButton2 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents SmartBarButton3 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents BarSmart04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ToolbarManagerMain As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockControlRight As DevExpress.XtraBars.BarDockControl
End Class
