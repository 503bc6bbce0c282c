<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WarehouseStockExportForm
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
    Friend WithEvents LblMatk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CboMaKho As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CboMaKhoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LblMadtpn As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CboMakh As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CboMakhView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNgayIn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblNgayCT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDenNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblListDatabase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtThang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TxtTuNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmdChonTkXuatkho As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblDstkKtdm As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDstkKtdm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmdListMakh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdListMaKho As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents CheckAllMaKho As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckAllMaKh As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptChonMauIn As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CmdGetAllTkhh As DevExpress.XtraEditors.SimpleButton
End Class
