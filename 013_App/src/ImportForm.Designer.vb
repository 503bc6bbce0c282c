<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportForm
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

    Friend WithEvents SourceGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FileTypeOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TableGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PathTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowsePathButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TableNameTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Txttendatabase As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TableInfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AppendTypeOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ListGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TargetListBox As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents ListBox1 As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ProgressLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDuongdan As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UseExistingTableCheck As DevExpress.XtraEditors.CheckEdit
End Class
