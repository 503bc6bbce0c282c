Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FmThietLapIn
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

    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents TxtBTgop_3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtBTgop_2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtBTgop_1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_cot_subtotal_3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_cot_subtotal_2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lbl_cot_subtotal_1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_cac_phim_tat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptDongTongCong As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lbl_Tieude As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTieude As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lbl_Tieude_F8_D As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_In As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_Lay_Mau_Truoc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Lst02 As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Lst_Nguon_Gridview As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Lst_Nguon As DevExpress.XtraGrid.GridControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
End Class
