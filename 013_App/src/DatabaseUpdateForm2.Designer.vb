<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DatabaseUpdateForm2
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

    Friend WithEvents InfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents List_db_Nguon As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents UpdateDatabaseList As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents SelectAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProjectCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SmartProCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AutoCapitalizeCheckEdit As DevExpress.XtraEditors.CheckEdit
End Class
