Imports App
Namespace Global.Accounting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateRangePrintForm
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

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
End Class
End Namespace
