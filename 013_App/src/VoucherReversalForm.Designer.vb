<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoucherReversalForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolbarsManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents LeftDockArea As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents RightDockArea As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents TopDockArea As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BottomDockArea As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents MainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DmGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents DmGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPage5 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage6 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPage7 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DetailGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents DetailGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Lst_DanhMuc_XuLy As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents VoucherGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents VoucherGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FixedAssetGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents FixedAssetGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrimaryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondaryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OpenFixedAssetButton As DevExpress.XtraEditors.SimpleButton
End Class
