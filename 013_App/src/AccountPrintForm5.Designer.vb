<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountPrintForm5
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
    Friend WithEvents NgayInText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblNgayCT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DenNgayText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblListDatabase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TuNgayText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LoaiTienOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents NgonNguOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MauInOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GroupControl8 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ChooseAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblDstkIn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DsTaiKhoanInText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InCatkConOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents IntatcatkcnOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TruCkVaoPsNoOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents IntheoDstkOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MadtpnLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MadtpnView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaTiepThiLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MaTiepThiView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Manhom1Lookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents Manhom1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblMatk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MatkLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MatkView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblMadtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ManhomLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ManhomView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents NhomMadtpnText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtGopText As DevExpress.XtraEditors.TextEdit
End Class
