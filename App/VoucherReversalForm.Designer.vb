<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoucherReversalForm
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

    Friend WithEvents ToolbarsManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents LeftDockArea As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents RightDockArea As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents TopDockArea As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BottomDockArea As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents MainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DmGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents DmGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPage5 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage6 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPage7 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DetailGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents DetailGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Lst_DanhMuc_XuLy As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents VoucherGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents VoucherGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FixedAssetGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents FixedAssetGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrimaryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondaryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OpenFixedAssetButton As DevExpress.XtraEditors.SimpleButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolbarsManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager()
        Me.LeftDockArea = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.RightDockArea = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.TopDockArea = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.BottomDockArea = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.MainTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.DmGridControl = New DevExpress.XtraGrid.GridControl()
        Me.DmGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.TabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.TabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.TabPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage6 = New DevExpress.XtraTab.XtraTabPage()
        Me.TabPage7 = New DevExpress.XtraTab.XtraTabPage()
        Me.DetailGridControl = New DevExpress.XtraGrid.GridControl()
        Me.DetailGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Lst_DanhMuc_XuLy = New DevExpress.XtraEditors.ListBoxControl()
        Me.VoucherGridControl = New DevExpress.XtraGrid.GridControl()
        Me.VoucherGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FixedAssetGridControl = New DevExpress.XtraGrid.GridControl()
        Me.FixedAssetGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PrimaryGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ExitButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProcessButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondaryGroup = New DevExpress.XtraEditors.GroupControl()
        Me.VoucherDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ToDateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label8 = New DevExpress.XtraEditors.LabelControl()
        Me.DatabaseListLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MonthComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txt_tu_ngay = New DevExpress.XtraEditors.TextEdit()
        Me.OpenFixedAssetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'TopDockArea
        '
        Me.TopDockArea.Location = New Point(0, 0)
        Me.TopDockArea.Name = "TopDockArea"
        Me.TopDockArea.Size = New Size(960, 0)
        Me.TopDockArea.TabIndex = 0
        Me.TopDockArea.Dock = System.Windows.Forms.DockStyle.Top
        '
        'BottomDockArea
        '
        Me.BottomDockArea.Location = New Point(0, 620)
        Me.BottomDockArea.Name = "BottomDockArea"
        Me.BottomDockArea.Size = New Size(960, 0)
        Me.BottomDockArea.TabIndex = 1
        Me.BottomDockArea.Dock = System.Windows.Forms.DockStyle.Bottom
        '
        'LeftDockArea
        '
        Me.LeftDockArea.Location = New Point(0, 0)
        Me.LeftDockArea.Name = "LeftDockArea"
        Me.LeftDockArea.Size = New Size(0, 620)
        Me.LeftDockArea.TabIndex = 2
        Me.LeftDockArea.Dock = System.Windows.Forms.DockStyle.Left
        '
        'RightDockArea
        '
        Me.RightDockArea.Location = New Point(960, 0)
        Me.RightDockArea.Name = "RightDockArea"
        Me.RightDockArea.Size = New Size(0, 620)
        Me.RightDockArea.TabIndex = 3
        Me.RightDockArea.Dock = System.Windows.Forms.DockStyle.Right
        '
        'SecondaryGroup
        '
        Me.SecondaryGroup.Controls.Add(Me.VoucherDateLabel)
        Me.SecondaryGroup.Controls.Add(Me.txt_tu_ngay)
        Me.SecondaryGroup.Controls.Add(Me.Label8)
        Me.SecondaryGroup.Controls.Add(Me.ToDateEdit)
        Me.SecondaryGroup.Controls.Add(Me.DatabaseListLabel)
        Me.SecondaryGroup.Controls.Add(Me.MonthComboBox)
        Me.SecondaryGroup.Controls.Add(Me.OpenFixedAssetButton)
        Me.SecondaryGroup.Location = New Point(8, 8)
        Me.SecondaryGroup.Name = "SecondaryGroup"
        Me.SecondaryGroup.Size = New Size(944, 64)
        Me.SecondaryGroup.TabIndex = 4
        Me.SecondaryGroup.Text = "Điều kiện lọc"
        '
        'VoucherDateLabel
        '
        Me.VoucherDateLabel.Location = New Point(12, 30)
        Me.VoucherDateLabel.Name = "VoucherDateLabel"
        Me.VoucherDateLabel.Text = "Từ ngày"
        '
        'txt_tu_ngay
        '
        Me.txt_tu_ngay.Location = New Point(66, 27)
        Me.txt_tu_ngay.Name = "txt_tu_ngay"
        Me.txt_tu_ngay.Size = New Size(100, 20)
        Me.txt_tu_ngay.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.Location = New Point(182, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Đến ngày"
        '
        'ToDateEdit
        '
        Me.ToDateEdit.Location = New Point(240, 27)
        Me.ToDateEdit.Name = "ToDateEdit"
        Me.ToDateEdit.Size = New Size(100, 20)
        Me.ToDateEdit.TabIndex = 3
        '
        'DatabaseListLabel
        '
        Me.DatabaseListLabel.Location = New Point(360, 30)
        Me.DatabaseListLabel.Name = "DatabaseListLabel"
        Me.DatabaseListLabel.Text = "Tháng"
        '
        'MonthComboBox
        '
        Me.MonthComboBox.Location = New Point(404, 27)
        Me.MonthComboBox.Name = "MonthComboBox"
        Me.MonthComboBox.Size = New Size(70, 20)
        Me.MonthComboBox.TabIndex = 5
        Me.MonthComboBox.Properties.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        '
        'OpenFixedAssetButton
        '
        Me.OpenFixedAssetButton.Location = New Point(494, 24)
        Me.OpenFixedAssetButton.Name = "OpenFixedAssetButton"
        Me.OpenFixedAssetButton.Size = New Size(120, 26)
        Me.OpenFixedAssetButton.TabIndex = 6
        Me.OpenFixedAssetButton.Text = "Lọc chứng từ (F3)"
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.XtraTabPage2)
        Me.MainTabControl.Controls.Add(Me.TabPage1)
        Me.MainTabControl.Controls.Add(Me.TabPage3)
        Me.MainTabControl.Controls.Add(Me.TabPage4)
        Me.MainTabControl.Controls.Add(Me.TabPage5)
        Me.MainTabControl.Controls.Add(Me.XtraTabPage6)
        Me.MainTabControl.Controls.Add(Me.TabPage7)
        Me.MainTabControl.Location = New Point(8, 80)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.Size = New Size(944, 470)
        Me.MainTabControl.TabIndex = 5
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.DmGridControl)
        Me.XtraTabPage2.Controls.Add(Me.VoucherGridControl)
        Me.XtraTabPage2.Controls.Add(Me.DetailGridControl)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.TabIndex = 0
        Me.XtraTabPage2.Text = "Mở ngược chứng từ"
        '
        'DmGridControl
        '
        Me.DmGridControl.Location = New Point(4, 4)
        Me.DmGridControl.Name = "DmGridControl"
        Me.DmGridControl.Size = New Size(460, 434)
        Me.DmGridControl.TabIndex = 0
        Me.DmGridControl.MainView = Me.DmGridView
        '
        'DmGridView
        '
        Me.DmGridView.Name = "DmGridView"
        Me.DmGridView.GridControl = Me.DmGridControl
        '
        'VoucherGridControl
        '
        Me.VoucherGridControl.Location = New Point(470, 4)
        Me.VoucherGridControl.Name = "VoucherGridControl"
        Me.VoucherGridControl.Size = New Size(462, 210)
        Me.VoucherGridControl.TabIndex = 1
        Me.VoucherGridControl.MainView = Me.VoucherGridView
        '
        'VoucherGridView
        '
        Me.VoucherGridView.Name = "VoucherGridView"
        Me.VoucherGridView.GridControl = Me.VoucherGridControl
        '
        'DetailGridControl
        '
        Me.DetailGridControl.Location = New Point(470, 220)
        Me.DetailGridControl.Name = "DetailGridControl"
        Me.DetailGridControl.Size = New Size(462, 218)
        Me.DetailGridControl.TabIndex = 2
        Me.DetailGridControl.MainView = Me.DetailGridView
        '
        'DetailGridView
        '
        Me.DetailGridView.Name = "DetailGridView"
        Me.DetailGridView.GridControl = Me.DetailGridControl
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Lst_DanhMuc_XuLy)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "Cập nhật phát sinh"
        '
        'Lst_DanhMuc_XuLy
        '
        Me.Lst_DanhMuc_XuLy.Location = New Point(4, 4)
        Me.Lst_DanhMuc_XuLy.Name = "Lst_DanhMuc_XuLy"
        Me.Lst_DanhMuc_XuLy.Size = New Size(928, 434)
        Me.Lst_DanhMuc_XuLy.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Bán hàng"
        '
        'TabPage4
        '
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Mua hàng"
        '
        'TabPage5
        '
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Nhập xuất kho"
        '
        'XtraTabPage6
        '
        Me.XtraTabPage6.Name = "XtraTabPage6"
        Me.XtraTabPage6.TabIndex = 5
        Me.XtraTabPage6.Text = "Khách hàng"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.FixedAssetGridControl)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Bravalia"
        '
        'FixedAssetGridControl
        '
        Me.FixedAssetGridControl.Location = New Point(4, 4)
        Me.FixedAssetGridControl.Name = "FixedAssetGridControl"
        Me.FixedAssetGridControl.Size = New Size(928, 434)
        Me.FixedAssetGridControl.TabIndex = 0
        Me.FixedAssetGridControl.MainView = Me.FixedAssetGridView
        '
        'FixedAssetGridView
        '
        Me.FixedAssetGridView.Name = "FixedAssetGridView"
        Me.FixedAssetGridView.GridControl = Me.FixedAssetGridControl
        '
        'PrimaryGroup
        '
        Me.PrimaryGroup.Controls.Add(Me.ProcessButton)
        Me.PrimaryGroup.Controls.Add(Me.ExitButton)
        Me.PrimaryGroup.Location = New Point(8, 556)
        Me.PrimaryGroup.Name = "PrimaryGroup"
        Me.PrimaryGroup.Size = New Size(944, 56)
        Me.PrimaryGroup.TabIndex = 6
        Me.PrimaryGroup.Text = "Thực hiện"
        '
        'ProcessButton
        '
        Me.ProcessButton.Location = New Point(12, 22)
        Me.ProcessButton.Name = "ProcessButton"
        Me.ProcessButton.Size = New Size(120, 26)
        Me.ProcessButton.TabIndex = 0
        Me.ProcessButton.Text = "Xử lý"
        '
        'ExitButton
        '
        Me.ExitButton.Location = New Point(812, 22)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New Size(120, 26)
        Me.ExitButton.TabIndex = 1
        Me.ExitButton.Text = "Thoát"
        '
        'VoucherReversalForm
        '
        Me.ClientSize = New Size(960, 620)
        Me.Controls.Add(Me.TopDockArea)
        Me.Controls.Add(Me.BottomDockArea)
        Me.Controls.Add(Me.LeftDockArea)
        Me.Controls.Add(Me.RightDockArea)
        Me.Controls.Add(Me.SecondaryGroup)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.PrimaryGroup)
        Me.KeyPreview = True
        Me.Name = "VoucherReversalForm"
        Me.Text = "QUẢN TRỊ MỞ NGƯỢC"
        Me.ResumeLayout(False)
    End Sub

End Class
