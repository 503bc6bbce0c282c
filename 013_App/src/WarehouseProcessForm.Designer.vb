<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WarehouseProcessForm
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

    Friend WithEvents ParameterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SelectButton157 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectButton156 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectAllAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectButton155 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_chon_153 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectButton152 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectEachAccountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DocumentDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_thang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Group6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DeletePackageOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AllWarehousesOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProcessUsdOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TransferWarehouseOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProcessSoleOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Group1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnprocessedWarehouseEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_LoaiTien As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_KieuUpDate As DevExpress.XtraEditors.TextEdit
End Class
