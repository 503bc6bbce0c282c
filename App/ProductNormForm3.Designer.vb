<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProductNormForm3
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

    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NormGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents NormGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MaterialCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_dvt_thanhpham As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaterialUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductNormTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaterialLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cmd_next_nl As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cbo_ten_thanhpham As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MaterialNameTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProductCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ProductCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MaterialCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MaterialCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProductGroup As DevExpress.XtraEditors.GroupControl
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.HeaderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NormGrid = New DevExpress.XtraGrid.GridControl()
        Me.NormGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.InputGroup = New DevExpress.XtraEditors.GroupControl()
        Me.MaterialCodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProductCodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.lbl_dvt_thanhpham = New DevExpress.XtraEditors.LabelControl()
        Me.MaterialUnitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProductNormTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.MonthComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.QuantityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProductLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MaterialLabel = New DevExpress.XtraEditors.LabelControl()
        Me.Cmd_next_nl = New DevExpress.XtraEditors.SimpleButton()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExitButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StageLabel = New DevExpress.XtraEditors.LabelControl()
        Me.Cbo_ten_thanhpham = New DevExpress.XtraEditors.TextEdit()
        Me.MaterialNameTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ProductCodeLookUp = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.ProductCodeView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.MaterialCodeLookUp = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.MaterialCodeView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ProductGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SuspendLayout()
        '
        'HeaderLabel
        '
        Me.HeaderLabel.Location = New Point(12, 10)
        Me.HeaderLabel.Name = "HeaderLabel"
        Me.HeaderLabel.Text = "ĐỊNH MỨC NGUYÊN LIỆU THEO THÀNH PHẨM"
        '
        'InputGroup
        '
        Me.InputGroup.Controls.Add(Me.QuantityLabel)
        Me.InputGroup.Controls.Add(Me.MonthComboBox)
        Me.InputGroup.Controls.Add(Me.StageLabel)
        Me.InputGroup.Controls.Add(Me.ProductCodeLabel)
        Me.InputGroup.Controls.Add(Me.ProductCodeLookUp)
        Me.InputGroup.Controls.Add(Me.ProductLabel)
        Me.InputGroup.Controls.Add(Me.Cbo_ten_thanhpham)
        Me.InputGroup.Controls.Add(Me.lbl_dvt_thanhpham)
        Me.InputGroup.Controls.Add(Me.MaterialCodeLabel)
        Me.InputGroup.Controls.Add(Me.MaterialCodeLookUp)
        Me.InputGroup.Controls.Add(Me.MaterialLabel)
        Me.InputGroup.Controls.Add(Me.MaterialNameTextBox)
        Me.InputGroup.Controls.Add(Me.MaterialUnitLabel)
        Me.InputGroup.Controls.Add(Me.ProductNormTextBox)
        Me.InputGroup.Location = New Point(12, 36)
        Me.InputGroup.Name = "InputGroup"
        Me.InputGroup.Size = New Size(736, 150)
        Me.InputGroup.TabIndex = 1
        Me.InputGroup.Text = "Nhập định mức"
        '
        'QuantityLabel
        '
        Me.QuantityLabel.Location = New Point(12, 120)
        Me.QuantityLabel.Name = "QuantityLabel"
        Me.QuantityLabel.Text = "Định mức"
        '
        'MonthComboBox
        '
        Me.MonthComboBox.Location = New Point(110, 27)
        Me.MonthComboBox.Name = "MonthComboBox"
        Me.MonthComboBox.Size = New Size(180, 20)
        Me.MonthComboBox.TabIndex = 1
        Me.MonthComboBox.Properties.Items.AddRange(New Object() {"Tháng 1", "Tháng 2", "Tháng 3", "Tháng 4", "Tháng 5", "Tháng 6", "Tháng 7", "Tháng 8", "Tháng 9", "Tháng 10", "Tháng 11", "Tháng 12"})
        '
        'StageLabel
        '
        Me.StageLabel.Location = New Point(310, 30)
        Me.StageLabel.Name = "StageLabel"
        '
        'ProductCodeLabel
        '
        Me.ProductCodeLabel.Location = New Point(12, 60)
        Me.ProductCodeLabel.Name = "ProductCodeLabel"
        Me.ProductCodeLabel.Text = "Mã thành phẩm"
        '
        'ProductCodeLookUp
        '
        Me.ProductCodeLookUp.Location = New Point(110, 57)
        Me.ProductCodeLookUp.Name = "ProductCodeLookUp"
        Me.ProductCodeLookUp.Size = New Size(140, 20)
        Me.ProductCodeLookUp.TabIndex = 4
        Me.ProductCodeLookUp.Properties.View = Me.ProductCodeView
        '
        'ProductCodeView
        '
        Me.ProductCodeView.Name = "ProductCodeView"
        '
        'ProductLabel
        '
        Me.ProductLabel.Location = New Point(262, 60)
        Me.ProductLabel.Name = "ProductLabel"
        Me.ProductLabel.Text = "Tên"
        '
        'Cbo_ten_thanhpham
        '
        Me.Cbo_ten_thanhpham.Location = New Point(326, 57)
        Me.Cbo_ten_thanhpham.Name = "Cbo_ten_thanhpham"
        Me.Cbo_ten_thanhpham.Size = New Size(260, 20)
        Me.Cbo_ten_thanhpham.TabIndex = 6
        '
        'lbl_dvt_thanhpham
        '
        Me.lbl_dvt_thanhpham.Location = New Point(596, 60)
        Me.lbl_dvt_thanhpham.Name = "lbl_dvt_thanhpham"
        '
        'MaterialCodeLabel
        '
        Me.MaterialCodeLabel.Location = New Point(12, 90)
        Me.MaterialCodeLabel.Name = "MaterialCodeLabel"
        Me.MaterialCodeLabel.Text = "Mã nguyên liệu"
        '
        'MaterialCodeLookUp
        '
        Me.MaterialCodeLookUp.Location = New Point(110, 87)
        Me.MaterialCodeLookUp.Name = "MaterialCodeLookUp"
        Me.MaterialCodeLookUp.Size = New Size(140, 20)
        Me.MaterialCodeLookUp.TabIndex = 9
        Me.MaterialCodeLookUp.Properties.View = Me.MaterialCodeView
        '
        'MaterialCodeView
        '
        Me.MaterialCodeView.Name = "MaterialCodeView"
        '
        'MaterialLabel
        '
        Me.MaterialLabel.Location = New Point(262, 90)
        Me.MaterialLabel.Name = "MaterialLabel"
        Me.MaterialLabel.Text = "Tên"
        '
        'MaterialNameTextBox
        '
        Me.MaterialNameTextBox.Location = New Point(326, 87)
        Me.MaterialNameTextBox.Name = "MaterialNameTextBox"
        Me.MaterialNameTextBox.Size = New Size(260, 20)
        Me.MaterialNameTextBox.TabIndex = 11
        '
        'MaterialUnitLabel
        '
        Me.MaterialUnitLabel.Location = New Point(596, 90)
        Me.MaterialUnitLabel.Name = "MaterialUnitLabel"
        '
        'ProductNormTextBox
        '
        Me.ProductNormTextBox.Location = New Point(110, 117)
        Me.ProductNormTextBox.Name = "ProductNormTextBox"
        Me.ProductNormTextBox.Size = New Size(140, 20)
        Me.ProductNormTextBox.TabIndex = 13
        '
        'ProductGroup
        '
        Me.ProductGroup.Controls.Add(Me.Cmd_next_nl)
        Me.ProductGroup.Controls.Add(Me.SaveButton)
        Me.ProductGroup.Controls.Add(Me.ExitButton)
        Me.ProductGroup.Location = New Point(12, 192)
        Me.ProductGroup.Name = "ProductGroup"
        Me.ProductGroup.Size = New Size(736, 56)
        Me.ProductGroup.TabIndex = 2
        Me.ProductGroup.Text = "Thực hiện"
        '
        'Cmd_next_nl
        '
        Me.Cmd_next_nl.Location = New Point(12, 22)
        Me.Cmd_next_nl.Name = "Cmd_next_nl"
        Me.Cmd_next_nl.Size = New Size(140, 26)
        Me.Cmd_next_nl.TabIndex = 0
        Me.Cmd_next_nl.Text = "Tiếp tục"
        '
        'SaveButton
        '
        Me.SaveButton.Location = New Point(160, 22)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New Size(140, 26)
        Me.SaveButton.TabIndex = 1
        Me.SaveButton.Text = "Lưu (F4)"
        '
        'ExitButton
        '
        Me.ExitButton.Location = New Point(584, 22)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New Size(140, 26)
        Me.ExitButton.TabIndex = 2
        Me.ExitButton.Text = "Thoát"
        '
        'NormGrid
        '
        Me.NormGrid.Location = New Point(12, 256)
        Me.NormGrid.Name = "NormGrid"
        Me.NormGrid.Size = New Size(736, 292)
        Me.NormGrid.TabIndex = 3
        Me.NormGrid.MainView = Me.NormGridView
        '
        'NormGridView
        '
        Me.NormGridView.Name = "NormGridView"
        Me.NormGridView.GridControl = Me.NormGrid
        '
        'ProductNormForm3
        '
        Me.ClientSize = New Size(760, 560)
        Me.Controls.Add(Me.HeaderLabel)
        Me.Controls.Add(Me.InputGroup)
        Me.Controls.Add(Me.ProductGroup)
        Me.Controls.Add(Me.NormGrid)
        Me.KeyPreview = True
        Me.Name = "ProductNormForm3"
        Me.Text = "Định mức nguyên liệu theo thành phẩm"
        Me.ResumeLayout(False)
    End Sub

End Class
