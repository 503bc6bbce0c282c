Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New LabelControl()
        MonthGroup = New GroupControl()
        LabelControl4 = New LabelControl()
        PayrollTypeLookup = New GridLookUpEdit()
        PayrollTypeView = New GridView()
        MonthLabel = New LabelControl()
        MonthCombo = New ComboBoxEdit()
        YearLabel = New LabelControl()
        YearEdit = New TextEdit()
        SelectionGroup = New GroupControl()
        Opt_Chon_TatCa_BP = New CheckEdit()
        SourceGrid = New GridControl()
        SourceGridView = New GridView()
        OkButton = New SimpleButton()
        CloseButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "BÁO CÁO LƯƠNG THÁNG"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        '
        'MonthGroup
        '
        MonthGroup.Bounds = New Rectangle(12, 36, 416, 84)
        MonthGroup.Text = "Kỳ lương"
        LabelControl4.Location = New Point(12, 28)
        LabelControl4.Text = "Loại lương"
        PayrollTypeLookup.Bounds = New Rectangle(90, 25, 160, 20)
        PayrollTypeLookup.Properties.View = PayrollTypeView
        PayrollTypeLookup.Properties.DisplayMember = "Ten"
        PayrollTypeLookup.Properties.ValueMember = "Ma"
        MonthLabel.Location = New Point(12, 56)
        MonthLabel.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(90, 53, 60, 20)
        MonthCombo.Properties.Items.AddRange(New Object() {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12})
        YearLabel.Location = New Point(170, 56)
        YearLabel.Text = "Năm"
        YearEdit.Bounds = New Rectangle(210, 53, 60, 20)
        MonthGroup.Controls.AddRange(New Control() {LabelControl4, PayrollTypeLookup, MonthLabel, MonthCombo, YearLabel, YearEdit})
        '
        'SelectionGroup
        '
        SelectionGroup.Bounds = New Rectangle(12, 126, 416, 240)
        SelectionGroup.Text = "Bộ phận"
        Opt_Chon_TatCa_BP.Bounds = New Rectangle(12, 22, 200, 19)
        Opt_Chon_TatCa_BP.Text = "Chọn tất cả bộ phận"
        SourceGrid.Bounds = New Rectangle(12, 46, 392, 182)
        SourceGrid.MainView = SourceGridView
        SourceGridView.OptionsBehavior.Editable = False
        SourceGridView.OptionsSelection.MultiSelect = True
        SourceGridView.Columns.AddRange(New GridColumn() {GridOnlyColumn("Ma_tt", "Mã bộ phận", 0, 100), GridOnlyColumn("Ma_tt_Ten", "Tên bộ phận", 1, 260)})
        SelectionGroup.Controls.AddRange(New Control() {Opt_Chon_TatCa_BP, SourceGrid})
        OkButton.Bounds = New Rectangle(246, 376, 88, 26)
        OkButton.Text = "Đồng ý"
        CloseButton.Bounds = New Rectangle(340, 376, 88, 26)
        CloseButton.Text = "Thoát"
        ClientSize = New Size(440, 414)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Báo cáo lương tháng"
        Controls.AddRange(New Control() {TitleLabel, MonthGroup, SelectionGroup, OkButton, CloseButton})
        Name = "PayrollSourceDialog"
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
