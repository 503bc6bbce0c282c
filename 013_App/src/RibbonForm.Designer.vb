Partial Public NotInheritable Class RibbonForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents MainPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FooterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents TopBar As DevExpress.XtraBars.Bar
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents FileMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents NewDocumentButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents OpenDocumentButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents SaveDocumentButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents SaveAsButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents PrintButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents PrintPreviewButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ExportButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusTextLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EditMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CutButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents CopyButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents PasteButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents UndoButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents RedoButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents FindButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ReplaceButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents SelectAllButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents DeleteButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ViewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ToolsMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents WindowMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents HelpMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents AboutButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ReportsMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SettingsMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ZoomInButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ZoomOutButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents FitToWindowButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ActualSizeButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents FullScreenButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ToolbarSeparatorButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ShowGridButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ShowRulerButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ShowStatusBarButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ShowToolbarButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ShowSidebarButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ThemeLightButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents ThemeDarkButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents LanguageButton As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents HelpTopicsButton As DevExpress.XtraBars.BarLargeButtonItem
End Class
