<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DetailsForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DetailLabel7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DetailLabel10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SummaryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SummaryLabel29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SummaryLabel30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HyperLinkEdit As DevExpress.XtraEditors.TextEdit
End Class
