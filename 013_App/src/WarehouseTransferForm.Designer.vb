<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WarehouseTransferForm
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

    Friend WithEvents SettingsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProcessGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SoleProcessCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents FromDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_Den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TransferCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Cmd_ChonTungTK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectWarehouseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents WarehouseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WarehouseCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SelectAllWarehousesButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Select157Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Select156Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Select155Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Select153Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Select152Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectAllAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TransferOptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TransferModeRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ProcessUsdCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Group_ChonMaKhoChuanCK As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StandardWarehouseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_MaKhoChuanCK As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents StockLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProcessCostButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AllWarehousesCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ClearPackageCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UnprocessedWarehouseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnprocessedWarehouseEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MergeByAccountCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExportToExcelCheck As DevExpress.XtraEditors.CheckEdit
End Class
