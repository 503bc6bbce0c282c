<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DebtRatioForm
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

    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MadtpnLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ItemGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents Grid_KTTYLE_YTCP_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SupplierLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents SupplierLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SupplierNameBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DebtLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RatioBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_dvt_tp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RatioPercentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RatioPercentBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MachineLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MachineLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MachineNameBox As DevExpress.XtraEditors.TextEdit
End Class
