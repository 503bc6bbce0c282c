Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SourceSelectionForm3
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
        TitleLabel = New UltraLabel() : InfoGroupBox = New UltraGroupBox() : PeriodLabel = New UltraLabel() : MonthCombo = New UltraComboEditor()
        UltraLabel2 = New UltraLabel() : PayrollTypeCombo = New UltraCombo() : CaptionLabel = New UltraLabel() : NameCombo = New UltraComboEditor()
        GroupControl1 = New GroupControl() : SelectAllCheck = New CheckEdit() : SourceGrid = New DevExpress.XtraGrid.GridControl() : SourceGridView = New GridView()
        OkButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 10, 400, 22) : TitleLabel.Text = "BẢNG LƯƠNG THEO NGUỒN" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        InfoGroupBox.Bounds = New Rectangle(12, 36, 400, 84) : InfoGroupBox.Text = "Điều kiện"
        PeriodLabel.Bounds = New Rectangle(12, 24, 60, 20) : PeriodLabel.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(80, 22, 60, 20)
        UltraLabel2.Bounds = New Rectangle(160, 24, 60, 20) : UltraLabel2.Text = "Loại lương"
        PayrollTypeCombo.Bounds = New Rectangle(225, 22, 160, 20)
        CaptionLabel.Bounds = New Rectangle(12, 54, 60, 20) : CaptionLabel.Text = "Kiểu bảng"
        NameCombo.Bounds = New Rectangle(80, 52, 160, 20)
        NameCombo.Items.AddRange({New ValueListItem(0, "Chi tiết theo nhân viên"), New ValueListItem(1, "Tổng hợp theo nguồn")})
        InfoGroupBox.Controls.AddRange(New Control() {PeriodLabel, MonthCombo, UltraLabel2, PayrollTypeCombo, CaptionLabel, NameCombo})
        GroupControl1.Bounds = New Rectangle(12, 126, 400, 200) : GroupControl1.Text = "Nguồn số liệu (cơ sở dữ liệu)"
        SelectAllCheck.Bounds = New Rectangle(300, 2, 96, 20) : SelectAllCheck.Text = "Chọn tất cả"
        SourceGrid.Dock = DockStyle.Fill : SourceGrid.MainView = SourceGridView
        SourceGridView.OptionsSelection.MultiSelect = True : SourceGridView.OptionsBehavior.Editable = False
        SourceGridView.Columns.Add(GridOnlyColumn("name", "Cơ sở dữ liệu", 0, 300))
        GroupControl1.Controls.AddRange(New Control() {SourceGrid, SelectAllCheck})
        OkButton.Bounds = New Rectangle(240, 334, 80, 26) : OkButton.Text = "Đồng ý"
        ExitButton.Bounds = New Rectangle(332, 334, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(424, 372)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Bảng lương theo nguồn"
        Controls.AddRange(New Control() {TitleLabel, InfoGroupBox, GroupControl1, OkButton, ExitButton})
        Name = "SourceSelectionForm3"
        ResumeLayout(False)
    End Sub


    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents InfoGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents NameCombo As UltraWinEditors.UltraComboEditor
    Friend WithEvents CaptionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MonthCombo As UltraWinEditors.UltraComboEditor
    Friend WithEvents PeriodLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GroupControl1 As GroupControl
    Friend WithEvents SelectAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SourceGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents SourceGridView As GridView
    Friend WithEvents ExitButton As SimpleButton
    Friend WithEvents OkButton As SimpleButton
    Friend WithEvents PayrollTypeCombo As UltraCombo
    Friend WithEvents UltraLabel2 As UltraLabel
End Class
