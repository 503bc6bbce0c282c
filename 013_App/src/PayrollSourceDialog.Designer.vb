<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PayrollSourceDialog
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

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SelectionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SourceGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents SourceGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MonthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents YearLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PayrollTypeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PayrollTypeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Opt_Chon_TatCa_BP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents YearEdit As DevExpress.XtraEditors.TextEdit
End Class
