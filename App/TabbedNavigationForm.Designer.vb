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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.HeaderLabel = New Infragistics.Win.Misc.UltraLabel()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.SharedControlsPage = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.FourthTabPage = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.NavigationExplorerBar = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.TabControl.SuspendLayout()
        Me.FourthTabPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'HeaderLabel
        '
        Me.HeaderLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderLabel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderLabel.Name = "HeaderLabel"
        Me.HeaderLabel.Size = New System.Drawing.Size(400, 32)
        Me.HeaderLabel.Text = "Chức năng của chương trình"
        '
        'FourthTabPage
        '
        Me.FourthTabPage.Controls.Add(Me.NavigationExplorerBar)
        Me.FourthTabPage.Name = "FourthTabPage"
        Me.FourthTabPage.Text = "Tất cả chức năng"
        '
        'NavigationExplorerBar
        '
        Me.NavigationExplorerBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationExplorerBar.Name = "NavigationExplorerBar"
        Me.NavigationExplorerBar.TabIndex = 0
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.SharedControlsPage)
        Me.TabControl.Controls.Add(Me.FourthTabPage)
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Name = "TabControl"
        Me.TabControl.TabIndex = 0
        '
        'TabbedNavigationForm
        '
        Me.ClientSize = New System.Drawing.Size(400, 600)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.HeaderLabel)
        Me.Name = "TabbedNavigationForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Thực đơn thẻ"
        Me.FourthTabPage.ResumeLayout(False)
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents HeaderLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents SharedControlsPage As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents FourthTabPage As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Protected WithEvents NavigationExplorerBar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
End Class
