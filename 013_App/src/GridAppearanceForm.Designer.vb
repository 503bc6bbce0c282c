<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridAppearanceForm
    Inherits DevExpress.XtraEditors.XtraForm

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

    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents ColorGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SourceTableNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SourceTableLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FormNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FormNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PreviewGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewRowLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PreviewGridLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PreviewHeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FocusRowTextColor As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents FocusRowBackColor2 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents FocusRowBackColor1 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents GridTextColor As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents GridBackColor As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents HeaderTextColor As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents HeaderBackColor As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents ColorCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FocusRowFontSizeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FocusRowFontLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FocusRowFontSizeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FocusRowSampleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridFontSizeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridFontLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridFontSizeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridSampleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RowHeightEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HeaderFontSizeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HeaderFontLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeaderFontSizeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeaderSampleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RowHeightLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupColumnCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DefaultCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TotalCheck As DevExpress.XtraEditors.CheckEdit
End Class
