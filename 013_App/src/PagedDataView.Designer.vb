<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PagedDataView
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents BravaliaGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SecondGroupPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents WindowGroupLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TableNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstGroupPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ComputerNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CompanyNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RowsTotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents YearEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PagingGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ShowAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LastRowButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FirstRowButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RowNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CurrentRowEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalPagesEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CurrentPageEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LastPageButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NextPageButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PreviousPageButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FirstPageButton As DevExpress.XtraEditors.SimpleButton

End Class
