<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ColumnProcessForm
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

    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SettingsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SourceGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents SourceGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ListGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptionList As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SourceGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FormulaTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RotationColumnTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ColumnRadioGroup As DevExpress.XtraEditors.RadioGroup
End Class
