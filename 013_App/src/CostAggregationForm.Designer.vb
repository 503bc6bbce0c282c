<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CostAggregationForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form irá substituir o método Dispose para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigida pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lbl_NgayCT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_thang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txt_GiaiDoan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_OK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_Den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Txt_TK_154 As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Txt_TK_154_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Opt_Cot_Diengiai As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_Gop_MaThanhPham As DevExpress.XtraEditors.RadioGroup
End Class
