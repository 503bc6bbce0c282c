<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrintForm10
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNgayIn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblNgayCt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDenNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblListDatabase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtThang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TxtTuNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptMauIn As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GroupControl8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CmdListTk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMadtpnCoNl As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMadtpnCoNlView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTkcoNl As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtTkcoNlView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMadtpnNoNl As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMadtpnNoNlView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTknoNl As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtTknoNlView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMadtpnCoTp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMadtpnCoTpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTkcoTp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtTkcoTpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMadtpnNoTp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMadtpnNoTpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtTknoTp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtTknoTpView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
