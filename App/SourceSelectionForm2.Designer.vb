Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SourceSelectionForm2
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents SourceGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SourceListBox As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents InButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents QueryOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents opt_in_ten_cot As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SourceGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents SourceGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents InvoiceCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        SourceGroup = New GroupControl()
        SourceLabel = New LabelControl()
        SourceListBox = New ListBoxControl()
        OptionsGroup = New GroupControl()
        QueryOption = New CheckEdit()
        opt_in_ten_cot = New CheckEdit()
        TitleEdit = New TextEdit()
        FilterGroup = New GroupControl()
        SourceGrid = New GridControl()
        SourceGridView = New GridView()
        InvoiceCountLabel = New LabelControl()
        InButton = New SimpleButton()
        CloseButton = New SimpleButton()
        SuspendLayout()
        '
        'SourceGroup: the database's tables and views; Enter shows the one chosen
        '
        SourceGroup.Bounds = New Rectangle(12, 12, 220, 420)
        SourceGroup.Text = "Nguồn số liệu"
        SourceLabel.Location = New Point(10, 24)
        SourceLabel.Text = "Chọn nguồn, nhấn Enter"
        SourceListBox.Bounds = New Rectangle(10, 44, 200, 364)
        SourceGroup.Controls.AddRange(New Control() {SourceLabel, SourceListBox})
        '
        'OptionsGroup
        '
        OptionsGroup.Bounds = New Rectangle(240, 12, 528, 74)
        OptionsGroup.Text = "Tùy chọn in"
        QueryOption.Bounds = New Rectangle(10, 22, 160, 19)
        QueryOption.Text = "In theo truy vấn"
        opt_in_ten_cot.Bounds = New Rectangle(180, 22, 160, 19)
        opt_in_ten_cot.Text = "In tên cột"
        opt_in_ten_cot.Checked = True
        TitleEdit.Bounds = New Rectangle(10, 46, 508, 20)
        OptionsGroup.Controls.AddRange(New Control() {QueryOption, opt_in_ten_cot, TitleEdit})
        '
        'FilterGroup
        '
        FilterGroup.Bounds = New Rectangle(240, 92, 528, 340)
        FilterGroup.Text = "Số liệu"
        SourceGrid.Bounds = New Rectangle(10, 22, 508, 290)
        SourceGrid.MainView = SourceGridView
        SourceGridView.OptionsBehavior.Editable = False
        InvoiceCountLabel.Location = New Point(10, 318)
        FilterGroup.Controls.AddRange(New Control() {SourceGrid, InvoiceCountLabel})
        InButton.Bounds = New Rectangle(586, 440, 88, 26)
        InButton.Text = "In"
        CloseButton.Bounds = New Rectangle(680, 440, 88, 26)
        CloseButton.Text = "Thoát"
        ClientSize = New Size(780, 478)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "In nguồn số liệu"
        Controls.AddRange(New Control() {SourceGroup, OptionsGroup, FilterGroup, InButton, CloseButton})
        Name = "SourceSelectionForm2"
        ResumeLayout(False)
    End Sub

End Class
