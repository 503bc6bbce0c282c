Imports DevExpress.XtraEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DepartmentSelectionForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New UltraLabel() : GroupBox = New UltraGroupBox() : DepartmentLabel = New UltraLabel() : MonthCombo = New UltraComboEditor()
        PeriodLabel = New UltraLabel() : YearCombo = New UltraComboEditor() : UltraLabel1 = New UltraLabel() : PayrollTypeCombo = New Infragistics.Win.UltraWinGrid.UltraCombo()
        SelectionGroup = New GroupControl() : SelectAllCheck = New CheckEdit() : SourceGrid = New DevExpress.XtraGrid.GridControl() : SourceGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CmdOK = New SimpleButton() : CloseButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 10, 400, 22) : TitleLabel.Text = "BẢNG LƯƠNG THEO BỘ PHẬN" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupBox.Bounds = New Rectangle(12, 36, 400, 84) : GroupBox.Text = "Điều kiện"
        DepartmentLabel.Bounds = New Rectangle(12, 24, 60, 20) : DepartmentLabel.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(80, 22, 60, 20)
        PeriodLabel.Bounds = New Rectangle(160, 24, 40, 20) : PeriodLabel.Text = "Năm"
        YearCombo.Bounds = New Rectangle(205, 22, 80, 20)
        UltraLabel1.Bounds = New Rectangle(12, 54, 60, 20) : UltraLabel1.Text = "Loại lương"
        PayrollTypeCombo.Bounds = New Rectangle(80, 52, 205, 20)
        GroupBox.Controls.AddRange(New Control() {DepartmentLabel, MonthCombo, PeriodLabel, YearCombo, UltraLabel1, PayrollTypeCombo})
        SelectionGroup.Bounds = New Rectangle(12, 126, 400, 200) : SelectionGroup.Text = "Bộ phận"
        SelectAllCheck.Bounds = New Rectangle(300, 2, 96, 20) : SelectAllCheck.Text = "Chọn tất cả"
        SourceGrid.Dock = DockStyle.Fill : SourceGrid.MainView = SourceGridView
        SourceGridView.OptionsSelection.MultiSelect = True : SourceGridView.OptionsBehavior.Editable = False
        SourceGridView.Columns.AddRange({GridOnlyColumn("Ma_tt", "Mã bộ phận", 0, 90), GridOnlyColumn("Ma_tt_Ten", "Tên bộ phận", 1, 280)})
        SelectionGroup.Controls.AddRange(New Control() {SourceGrid, SelectAllCheck})
        CmdOK.Bounds = New Rectangle(240, 334, 80, 26) : CmdOK.Text = "Đồng ý"
        CloseButton.Bounds = New Rectangle(332, 334, 80, 26) : CloseButton.Text = "Thoát"
        ClientSize = New Size(424, 372)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Bảng lương theo bộ phận"
        Controls.AddRange(New Control() {TitleLabel, GroupBox, SelectionGroup, CmdOK, CloseButton})
        Name = "DepartmentSelectionForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PeriodLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents YearCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents DepartmentLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SelectionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SelectAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PayrollTypeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents SourceGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents SourceGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdOK As DevExpress.XtraEditors.SimpleButton
End Class
