<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExpenseAllocationForm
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

    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents FirstTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SelectAllCostsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListCostsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents MergeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents opt_Cach_Gop_Chi_Phi As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents AllocationMarkGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AllocationMarkOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents MonthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AllocationOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents SecondTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ExpenseGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents lstChiPhi_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ThirdTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ProjectGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ProjectGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents WholeYearCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProcessingGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProjectMarkCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DeliveredProjectCheck As DevExpress.XtraEditors.CheckEdit
End Class
