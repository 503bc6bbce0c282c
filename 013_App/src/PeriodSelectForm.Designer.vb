<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PeriodSelectForm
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

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _lbl_tendtpn1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_dt2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_dt1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cmd_OK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lbl_dt4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_tendtpn4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cbo_Madtpn4 As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Cbo_Madtpn4_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _lbl_tendtpn3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lbl_dt3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cbo_Madtpn3 As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Cbo_Madtpn3_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _lbl_tendtpn2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cbo_Madtpn1 As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Cbo_Madtpn1_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Cbo_Madtpn2 As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Cbo_Madtpn2_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Grid_ktdtpn_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Grid_ktdtpn As DevExpress.XtraGrid.GridControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _lbl_tendtpn5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cbo_Madtpn5 As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Cbo_Madtpn5_View As DevExpress.XtraGrid.Views.Grid.GridView
End Class
