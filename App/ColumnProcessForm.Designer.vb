Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ColumnProcessForm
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

    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SettingsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SourceGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents SourceGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ListGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptionList As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SourceGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FormulaTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RotationColumnTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ColumnRadioGroup As DevExpress.XtraEditors.RadioGroup
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New LabelControl() : NameLabel = New LabelControl() : SourceGroup = New GroupControl() : SourceGrid = New GridControl() : SourceGridView = New GridView()
        ListGroup = New GroupControl() : OptionList = New ListBoxControl() : DeleteButton = New SimpleButton() : CountLabel = New LabelControl()
        OptionsGroup = New GroupControl() : ColumnRadioGroup = New RadioGroup() : SettingsGroup = New GroupControl() : FormulaTextBox = New TextEdit() : RotationColumnTextBox = New TextEdit()
        ProgressBar = New ProgressBarControl() : ProcessButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 8, 300, 22)
        TitleLabel.Text = "XỬ LÝ CỘT"
        TitleLabel.Font = New Font("Tahoma", 11!, FontStyle.Bold)
        NameLabel.Bounds = New Rectangle(320, 12, 200, 18)
        SourceGrid.MainView = SourceGridView : SourceGrid.Dock = DockStyle.Fill
        SourceGridView.OptionsBehavior.Editable = False
        SourceGroup.Bounds = New Rectangle(12, 36, 250, 240)
        SourceGroup.Text = "Cột của bảng (Enter: chọn)"
        SourceGroup.Controls.Add(SourceGrid)
        ListGroup.Bounds = New Rectangle(270, 36, 250, 240)
        ListGroup.Text = "Cột cần xử lý"
        ListGroup.Controls.Add(OptionList)
        OptionList.Dock = DockStyle.Fill
        OptionsGroup.Bounds = New Rectangle(12, 282, 250, 80)
        OptionsGroup.Text = "Cách xử lý"
        OptionsGroup.Controls.Add(ColumnRadioGroup)
        ColumnRadioGroup.Bounds = New Rectangle(8, 22, 234, 50)
        ColumnRadioGroup.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Gán theo công thức"), New RadioGroupItem(1, "Lấy giá trị của cột")})
        SettingsGroup.Bounds = New Rectangle(270, 282, 250, 80)
        SettingsGroup.Text = "Công thức / cột nguồn"
        SettingsGroup.Controls.AddRange(New Control() {FormulaTextBox, RotationColumnTextBox})
        FormulaTextBox.Bounds = New Rectangle(8, 24, 234, 21)
        RotationColumnTextBox.Bounds = New Rectangle(8, 50, 234, 21)
        DeleteButton.Bounds = New Rectangle(12, 370, 80, 26)
        DeleteButton.Text = "Bỏ cột"
        CountLabel.Bounds = New Rectangle(100, 375, 160, 18)
        ProgressBar.Bounds = New Rectangle(12, 402, 508, 12)
        ProcessButton.Bounds = New Rectangle(350, 420, 80, 26)
        ProcessButton.Text = "Thực hiện"
        ExitButton.Bounds = New Rectangle(440, 420, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(532, 456)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Xử lý cột"
        Controls.AddRange(New Control() {TitleLabel, NameLabel, SourceGroup, ListGroup, OptionsGroup, SettingsGroup, DeleteButton, CountLabel, ProgressBar, ProcessButton, ExitButton})
        Name = "ColumnProcessForm"
        ResumeLayout(False)
    End Sub
End Class
