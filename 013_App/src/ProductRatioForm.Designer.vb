<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductRatioForm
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

    Friend WithEvents RatioGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RatioGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents RatioGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProductLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ProductLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProductNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VendorDebtLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RateShareLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RateShareEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
End Class
