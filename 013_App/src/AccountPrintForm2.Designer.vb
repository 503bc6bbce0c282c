<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountPrintForm2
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
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TxtDenNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtTuNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtThang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LblListDatabase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblNgayCt As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNgayIn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblMatk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtMatk As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMatkView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptLoaiTien As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptNgonNgu As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptMauIn As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents OptInNguoiGiaoDich As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptInNguoiLap As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptCoInLctg As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptCoInTenkh As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptInTkdu As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptInHd As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CmdIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptInMakh As DevExpress.XtraEditors.CheckEdit
End Class
