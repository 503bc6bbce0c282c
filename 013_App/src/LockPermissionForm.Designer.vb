<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LockPermissionForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LockGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LockActionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LockButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LockYearCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth12Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth11Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth10Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth09Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth08Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth07Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth06Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth05Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth04Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth03Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth01Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectAllUsersCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LockMonth02Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PendingYearCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth12Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth11Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth10Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth09Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth08Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth07Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth06Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth05Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth04Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth03Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth02Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PendingMonth01Check As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents LockTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PendingTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ListHeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LockListSecond As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LockListFirst As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LockNoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PendingNoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PendingListSecond As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents PendingListFirst As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents SelectAllPendingCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CancelPendingButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelLockButton As DevExpress.XtraEditors.SimpleButton
End Class
