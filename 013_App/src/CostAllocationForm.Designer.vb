<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CostAllocationForm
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
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_thang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txt_GiaiDoan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_Tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_Den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_phanbo_627 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_phanbo_622 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_phanbo_621 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents CmdHelp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblTenTienTrinh As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_GopCPNLTheoTK As DevExpress.XtraEditors.CheckEdit
End Class
