<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OrderForm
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

    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ContentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContentBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CommandNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_MaLenh As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CommandNameBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CustomerCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_TenKH As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CommandCodeBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CustomerLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CustomerLookupView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
