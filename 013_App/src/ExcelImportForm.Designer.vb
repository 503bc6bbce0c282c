<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ExcelImportForm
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

    Friend WithEvents PathLabel As System.Windows.Forms.Label
    Friend WithEvents TableHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents WorkbookLabel As System.Windows.Forms.Label
    Friend WithEvents WorksheetLabel As System.Windows.Forms.Label
    Friend WithEvents SourceLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents GoodsColumnLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents ImportProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents FileGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UpdateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PathTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WorkbookTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ResultColumnTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchColumn3TextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchColumn2TextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchColumn1TextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents ListLabel As System.Windows.Forms.Label
    Friend WithEvents ListSheetsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents WorksheetComboBox As DevExpress.XtraEditors.ComboBoxEdit
End Class
