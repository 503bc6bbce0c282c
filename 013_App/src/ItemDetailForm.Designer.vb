<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemDetailForm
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

    Friend WithEvents ItemGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ItemCodeValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReceiptNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReceiptCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Field6Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Field7Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
End Class
