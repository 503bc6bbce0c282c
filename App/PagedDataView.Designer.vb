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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BravaliaGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PagingGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FirstPageButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviousPageButton = New DevExpress.XtraEditors.SimpleButton()
        Me.Label1 = New DevExpress.XtraEditors.LabelControl()
        Me.CurrentPageEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label2 = New DevExpress.XtraEditors.LabelControl()
        Me.TotalPagesEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NextPageButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LastPageButton = New DevExpress.XtraEditors.SimpleButton()
        Me.Label3 = New DevExpress.XtraEditors.LabelControl()
        Me.CurrentRowEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label4 = New DevExpress.XtraEditors.LabelControl()
        Me.RowNumberEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FirstRowButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LastRowButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ShowAllButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondGroupPanel = New DevExpress.XtraEditors.PanelControl()
        Me.WindowGroupLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TableNameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.Label8 = New DevExpress.XtraEditors.LabelControl()
        Me.FirstGroupPanel = New DevExpress.XtraEditors.PanelControl()
        Me.CompanyNameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ComputerNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label7 = New DevExpress.XtraEditors.LabelControl()
        Me.DatabaseEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label6 = New DevExpress.XtraEditors.LabelControl()
        Me.MonthEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label5 = New DevExpress.XtraEditors.LabelControl()
        Me.YearEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RowsTotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PagingGroup.SuspendLayout()
        Me.SecondGroupPanel.SuspendLayout()
        Me.FirstGroupPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridControl
        '
        Me.GridControl.Location = New System.Drawing.Point(0, 80)
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(760, 300)
        Me.GridControl.TabIndex = 0
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.MainView = Me.MainGridView
        Me.GridControl.ViewCollection.Add(Me.BravaliaGridView)
        '
        'MainGridView
        '
        Me.MainGridView.Name = "MainGridView"
        Me.MainGridView.GridControl = Me.GridControl
        '
        'BravaliaGridView
        '
        Me.BravaliaGridView.Name = "BravaliaGridView"
        Me.BravaliaGridView.GridControl = Me.GridControl
        '
        'PagingGroup
        '
        Me.PagingGroup.Location = New System.Drawing.Point(0, 380)
        Me.PagingGroup.Name = "PagingGroup"
        Me.PagingGroup.Size = New System.Drawing.Size(760, 56)
        Me.PagingGroup.TabIndex = 1
        Me.PagingGroup.Text = "Trang"
        Me.PagingGroup.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PagingGroup.Controls.Add(Me.FirstPageButton)
        Me.PagingGroup.Controls.Add(Me.PreviousPageButton)
        Me.PagingGroup.Controls.Add(Me.Label1)
        Me.PagingGroup.Controls.Add(Me.CurrentPageEdit)
        Me.PagingGroup.Controls.Add(Me.Label2)
        Me.PagingGroup.Controls.Add(Me.TotalPagesEdit)
        Me.PagingGroup.Controls.Add(Me.NextPageButton)
        Me.PagingGroup.Controls.Add(Me.LastPageButton)
        Me.PagingGroup.Controls.Add(Me.Label3)
        Me.PagingGroup.Controls.Add(Me.CurrentRowEdit)
        Me.PagingGroup.Controls.Add(Me.Label4)
        Me.PagingGroup.Controls.Add(Me.RowNumberEdit)
        Me.PagingGroup.Controls.Add(Me.FirstRowButton)
        Me.PagingGroup.Controls.Add(Me.LastRowButton)
        Me.PagingGroup.Controls.Add(Me.RefreshButton)
        Me.PagingGroup.Controls.Add(Me.ShowAllButton)
        '
        'FirstPageButton
        '
        Me.FirstPageButton.Location = New System.Drawing.Point(8, 24)
        Me.FirstPageButton.Name = "FirstPageButton"
        Me.FirstPageButton.Size = New System.Drawing.Size(30, 24)
        Me.FirstPageButton.TabIndex = 0
        Me.FirstPageButton.Text = "|<"
        '
        'PreviousPageButton
        '
        Me.PreviousPageButton.Location = New System.Drawing.Point(40, 24)
        Me.PreviousPageButton.Name = "PreviousPageButton"
        Me.PreviousPageButton.Size = New System.Drawing.Size(30, 24)
        Me.PreviousPageButton.TabIndex = 1
        Me.PreviousPageButton.Text = "<"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(76, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Trang"
        '
        'CurrentPageEdit
        '
        Me.CurrentPageEdit.Location = New System.Drawing.Point(118, 26)
        Me.CurrentPageEdit.Name = "CurrentPageEdit"
        Me.CurrentPageEdit.Size = New System.Drawing.Size(44, 20)
        Me.CurrentPageEdit.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(166, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "/"
        '
        'TotalPagesEdit
        '
        Me.TotalPagesEdit.Location = New System.Drawing.Point(184, 26)
        Me.TotalPagesEdit.Name = "TotalPagesEdit"
        Me.TotalPagesEdit.Size = New System.Drawing.Size(44, 20)
        Me.TotalPagesEdit.TabIndex = 3
        '
        'NextPageButton
        '
        Me.NextPageButton.Location = New System.Drawing.Point(232, 24)
        Me.NextPageButton.Name = "NextPageButton"
        Me.NextPageButton.Size = New System.Drawing.Size(30, 24)
        Me.NextPageButton.TabIndex = 4
        Me.NextPageButton.Text = ">"
        '
        'LastPageButton
        '
        Me.LastPageButton.Location = New System.Drawing.Point(264, 24)
        Me.LastPageButton.Name = "LastPageButton"
        Me.LastPageButton.Size = New System.Drawing.Size(30, 24)
        Me.LastPageButton.TabIndex = 5
        Me.LastPageButton.Text = ">|"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(304, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Dòng"
        '
        'CurrentRowEdit
        '
        Me.CurrentRowEdit.Location = New System.Drawing.Point(346, 26)
        Me.CurrentRowEdit.Name = "CurrentRowEdit"
        Me.CurrentRowEdit.Size = New System.Drawing.Size(60, 20)
        Me.CurrentRowEdit.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(410, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Số dòng/trang"
        '
        'RowNumberEdit
        '
        Me.RowNumberEdit.Location = New System.Drawing.Point(484, 26)
        Me.RowNumberEdit.Name = "RowNumberEdit"
        Me.RowNumberEdit.Size = New System.Drawing.Size(50, 20)
        Me.RowNumberEdit.TabIndex = 7
        '
        'FirstRowButton
        '
        Me.FirstRowButton.Location = New System.Drawing.Point(540, 24)
        Me.FirstRowButton.Name = "FirstRowButton"
        Me.FirstRowButton.Size = New System.Drawing.Size(50, 24)
        Me.FirstRowButton.TabIndex = 8
        Me.FirstRowButton.Text = "Đầu"
        '
        'LastRowButton
        '
        Me.LastRowButton.Location = New System.Drawing.Point(592, 24)
        Me.LastRowButton.Name = "LastRowButton"
        Me.LastRowButton.Size = New System.Drawing.Size(50, 24)
        Me.LastRowButton.TabIndex = 9
        Me.LastRowButton.Text = "Cuối"
        '
        'RefreshButton
        '
        Me.RefreshButton.Location = New System.Drawing.Point(644, 24)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(54, 24)
        Me.RefreshButton.TabIndex = 10
        Me.RefreshButton.Text = "Làm mới"
        '
        'ShowAllButton
        '
        Me.ShowAllButton.Location = New System.Drawing.Point(700, 24)
        Me.ShowAllButton.Name = "ShowAllButton"
        Me.ShowAllButton.Size = New System.Drawing.Size(54, 24)
        Me.ShowAllButton.TabIndex = 11
        Me.ShowAllButton.Text = "Tất cả"
        '
        'SecondGroupPanel
        '
        Me.SecondGroupPanel.Location = New System.Drawing.Point(0, 56)
        Me.SecondGroupPanel.Name = "SecondGroupPanel"
        Me.SecondGroupPanel.Size = New System.Drawing.Size(760, 24)
        Me.SecondGroupPanel.TabIndex = 2
        Me.SecondGroupPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.SecondGroupPanel.Controls.Add(Me.WindowGroupLabel)
        Me.SecondGroupPanel.Controls.Add(Me.TableNameLabel)
        Me.SecondGroupPanel.Controls.Add(Me.Label8)
        '
        'WindowGroupLabel
        '
        Me.WindowGroupLabel.Location = New System.Drawing.Point(8, 4)
        Me.WindowGroupLabel.Name = "WindowGroupLabel"
        Me.WindowGroupLabel.Text = "Bảng"
        '
        'TableNameLabel
        '
        Me.TableNameLabel.Location = New System.Drawing.Point(70, 4)
        Me.TableNameLabel.Name = "TableNameLabel"
        Me.TableNameLabel.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(400, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = ""
        '
        'FirstGroupPanel
        '
        Me.FirstGroupPanel.Location = New System.Drawing.Point(0, 0)
        Me.FirstGroupPanel.Name = "FirstGroupPanel"
        Me.FirstGroupPanel.Size = New System.Drawing.Size(760, 56)
        Me.FirstGroupPanel.TabIndex = 3
        Me.FirstGroupPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.FirstGroupPanel.Controls.Add(Me.CompanyNameLabel)
        Me.FirstGroupPanel.Controls.Add(Me.ComputerNameEdit)
        Me.FirstGroupPanel.Controls.Add(Me.Label7)
        Me.FirstGroupPanel.Controls.Add(Me.DatabaseEdit)
        Me.FirstGroupPanel.Controls.Add(Me.Label6)
        Me.FirstGroupPanel.Controls.Add(Me.MonthEdit)
        Me.FirstGroupPanel.Controls.Add(Me.Label5)
        Me.FirstGroupPanel.Controls.Add(Me.YearEdit)
        Me.FirstGroupPanel.Controls.Add(Me.RowsTotalLabel)
        '
        'CompanyNameLabel
        '
        Me.CompanyNameLabel.Location = New System.Drawing.Point(8, 8)
        Me.CompanyNameLabel.Name = "CompanyNameLabel"
        Me.CompanyNameLabel.Text = "Máy tính"
        '
        'ComputerNameEdit
        '
        Me.ComputerNameEdit.Location = New System.Drawing.Point(70, 5)
        Me.ComputerNameEdit.Name = "ComputerNameEdit"
        Me.ComputerNameEdit.Size = New System.Drawing.Size(130, 20)
        Me.ComputerNameEdit.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(210, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Dữ liệu"
        '
        'DatabaseEdit
        '
        Me.DatabaseEdit.Location = New System.Drawing.Point(270, 5)
        Me.DatabaseEdit.Name = "DatabaseEdit"
        Me.DatabaseEdit.Size = New System.Drawing.Size(130, 20)
        Me.DatabaseEdit.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(410, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Tháng"
        '
        'MonthEdit
        '
        Me.MonthEdit.Location = New System.Drawing.Point(450, 5)
        Me.MonthEdit.Name = "MonthEdit"
        Me.MonthEdit.Size = New System.Drawing.Size(50, 20)
        Me.MonthEdit.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(510, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Năm"
        '
        'YearEdit
        '
        Me.YearEdit.Location = New System.Drawing.Point(550, 5)
        Me.YearEdit.Name = "YearEdit"
        Me.YearEdit.Size = New System.Drawing.Size(60, 20)
        Me.YearEdit.TabIndex = 3
        '
        'RowsTotalLabel
        '
        Me.RowsTotalLabel.Location = New System.Drawing.Point(8, 32)
        Me.RowsTotalLabel.Name = "RowsTotalLabel"
        Me.RowsTotalLabel.Text = "Tổng số dòng"
        '
        'PagedDataView
        '
        Me.Size = New System.Drawing.Size(760, 436)
        Me.Controls.Add(Me.GridControl)
        Me.Controls.Add(Me.PagingGroup)
        Me.Controls.Add(Me.SecondGroupPanel)
        Me.Controls.Add(Me.FirstGroupPanel)
        Me.Name = "PagedDataView"
        Me.PagingGroup.ResumeLayout(False)
        Me.SecondGroupPanel.ResumeLayout(False)
        Me.FirstGroupPanel.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
