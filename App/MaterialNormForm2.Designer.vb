<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MaterialNormForm2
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
    Friend WithEvents ResultGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ResultGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ViewOptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ViewModeRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FinishedUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaterialUnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NormPerProductEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Caption4Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Caption3Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ViewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_List_from_bravalia As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProductNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MaterialNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProductCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ProductCodeLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MaterialCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MaterialCodeLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrintAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents StageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Caption5Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Caption9Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Caption8Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Caption6Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtLuongNhap As DevExpress.XtraEditors.TextEdit
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ResultGrid = New DevExpress.XtraGrid.GridControl()
        Me.ResultGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ViewOptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ViewModeRadio = New DevExpress.XtraEditors.RadioGroup()
        Me.InputGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.FinishedUnitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MaterialUnitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NormPerProductEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MonthComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Caption4Label = New DevExpress.XtraEditors.LabelControl()
        Me.Caption3Label = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.ViewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExitButton = New DevExpress.XtraEditors.SimpleButton()
        Me.Cmd_List_from_bravalia = New DevExpress.XtraEditors.SimpleButton()
        Me.ProductNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MaterialNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ProductCodeLookUp = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.ProductCodeLookUpView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.MaterialCodeLookUp = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.MaterialCodeLookUpView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PrintAllButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.StageLabel = New DevExpress.XtraEditors.LabelControl()
        Me.Caption5Label = New DevExpress.XtraEditors.LabelControl()
        Me.Caption9Label = New DevExpress.XtraEditors.LabelControl()
        Me.Caption8Label = New DevExpress.XtraEditors.LabelControl()
        Me.Caption6Label = New DevExpress.XtraEditors.LabelControl()
        Me.TxtLuongNhap = New DevExpress.XtraEditors.TextEdit()
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.Location = New Point(12, 10)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Text = "ĐỊNH MỨC NGUYÊN LIỆU CHO THÀNH PHẨM"
        '
        'InputGroup
        '
        Me.InputGroup.Controls.Add(Me.Caption3Label)
        Me.InputGroup.Controls.Add(Me.MonthComboBox)
        Me.InputGroup.Controls.Add(Me.StageLabel)
        Me.InputGroup.Controls.Add(Me.Caption4Label)
        Me.InputGroup.Controls.Add(Me.ProductCodeLookUp)
        Me.InputGroup.Controls.Add(Me.ProductNameEdit)
        Me.InputGroup.Controls.Add(Me.FinishedUnitLabel)
        Me.InputGroup.Controls.Add(Me.LabelControl2)
        Me.InputGroup.Controls.Add(Me.MaterialCodeLookUp)
        Me.InputGroup.Controls.Add(Me.MaterialNameEdit)
        Me.InputGroup.Controls.Add(Me.MaterialUnitLabel)
        Me.InputGroup.Controls.Add(Me.LabelControl7)
        Me.InputGroup.Controls.Add(Me.NormPerProductEdit)
        Me.InputGroup.Controls.Add(Me.Caption5Label)
        Me.InputGroup.Controls.Add(Me.TxtLuongNhap)
        Me.InputGroup.Controls.Add(Me.Caption6Label)
        Me.InputGroup.Controls.Add(Me.Caption8Label)
        Me.InputGroup.Controls.Add(Me.Caption9Label)
        Me.InputGroup.Location = New Point(12, 36)
        Me.InputGroup.Name = "InputGroup"
        Me.InputGroup.Size = New Size(480, 250)
        Me.InputGroup.TabIndex = 1
        Me.InputGroup.Text = "Nhập định mức"
        '
        'Caption3Label
        '
        Me.Caption3Label.Location = New Point(12, 30)
        Me.Caption3Label.Name = "Caption3Label"
        Me.Caption3Label.Text = "Tháng"
        '
        'MonthComboBox
        '
        Me.MonthComboBox.Location = New Point(130, 27)
        Me.MonthComboBox.Name = "MonthComboBox"
        Me.MonthComboBox.Size = New Size(120, 20)
        Me.MonthComboBox.TabIndex = 1
        '
        'StageLabel
        '
        Me.StageLabel.Location = New Point(262, 30)
        Me.StageLabel.Name = "StageLabel"
        '
        'Caption4Label
        '
        Me.Caption4Label.Location = New Point(12, 60)
        Me.Caption4Label.Name = "Caption4Label"
        Me.Caption4Label.Text = "Mã thành phẩm"
        '
        'ProductCodeLookUp
        '
        Me.ProductCodeLookUp.Location = New Point(130, 57)
        Me.ProductCodeLookUp.Name = "ProductCodeLookUp"
        Me.ProductCodeLookUp.Size = New Size(120, 20)
        Me.ProductCodeLookUp.TabIndex = 4
        Me.ProductCodeLookUp.Properties.View = Me.ProductCodeLookUpView
        '
        'ProductCodeLookUpView
        '
        Me.ProductCodeLookUpView.Name = "ProductCodeLookUpView"
        '
        'ProductNameEdit
        '
        Me.ProductNameEdit.Location = New Point(258, 57)
        Me.ProductNameEdit.Name = "ProductNameEdit"
        Me.ProductNameEdit.Size = New Size(150, 20)
        Me.ProductNameEdit.TabIndex = 5
        '
        'FinishedUnitLabel
        '
        Me.FinishedUnitLabel.Location = New Point(414, 60)
        Me.FinishedUnitLabel.Name = "FinishedUnitLabel"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New Point(12, 90)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "Mã nguyên liệu"
        '
        'MaterialCodeLookUp
        '
        Me.MaterialCodeLookUp.Location = New Point(130, 87)
        Me.MaterialCodeLookUp.Name = "MaterialCodeLookUp"
        Me.MaterialCodeLookUp.Size = New Size(120, 20)
        Me.MaterialCodeLookUp.TabIndex = 8
        Me.MaterialCodeLookUp.Properties.View = Me.MaterialCodeLookUpView
        '
        'MaterialCodeLookUpView
        '
        Me.MaterialCodeLookUpView.Name = "MaterialCodeLookUpView"
        '
        'MaterialNameEdit
        '
        Me.MaterialNameEdit.Location = New Point(258, 87)
        Me.MaterialNameEdit.Name = "MaterialNameEdit"
        Me.MaterialNameEdit.Size = New Size(150, 20)
        Me.MaterialNameEdit.TabIndex = 9
        '
        'MaterialUnitLabel
        '
        Me.MaterialUnitLabel.Location = New Point(414, 90)
        Me.MaterialUnitLabel.Name = "MaterialUnitLabel"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New Point(12, 120)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Text = "Định mức / 1 SP"
        '
        'NormPerProductEdit
        '
        Me.NormPerProductEdit.Location = New Point(130, 117)
        Me.NormPerProductEdit.Name = "NormPerProductEdit"
        Me.NormPerProductEdit.Size = New Size(120, 20)
        Me.NormPerProductEdit.TabIndex = 12
        '
        'Caption5Label
        '
        Me.Caption5Label.Location = New Point(12, 150)
        Me.Caption5Label.Name = "Caption5Label"
        Me.Caption5Label.Text = "Lượng nhập"
        '
        'TxtLuongNhap
        '
        Me.TxtLuongNhap.Location = New Point(130, 147)
        Me.TxtLuongNhap.Name = "TxtLuongNhap"
        Me.TxtLuongNhap.Size = New Size(120, 20)
        Me.TxtLuongNhap.TabIndex = 14
        '
        'Caption6Label
        '
        Me.Caption6Label.Location = New Point(12, 180)
        Me.Caption6Label.Name = "Caption6Label"
        Me.Caption6Label.Text = "Enter ở ô định mức ghi dòng định mức vào danh sách"
        '
        'Caption8Label
        '
        Me.Caption8Label.Location = New Point(12, 200)
        Me.Caption8Label.Name = "Caption8Label"
        Me.Caption8Label.Text = "Chọn tháng, thành phẩm và nguyên liệu trước khi nhập"
        '
        'Caption9Label
        '
        Me.Caption9Label.Location = New Point(12, 220)
        Me.Caption9Label.Name = "Caption9Label"
        '
        'ViewOptionsGroup
        '
        Me.ViewOptionsGroup.Controls.Add(Me.ViewModeRadio)
        Me.ViewOptionsGroup.Location = New Point(500, 36)
        Me.ViewOptionsGroup.Name = "ViewOptionsGroup"
        Me.ViewOptionsGroup.Size = New Size(248, 90)
        Me.ViewOptionsGroup.TabIndex = 2
        Me.ViewOptionsGroup.Text = "Kiểu xem"
        '
        'ViewModeRadio
        '
        Me.ViewModeRadio.Location = New Point(8, 24)
        Me.ViewModeRadio.Name = "ViewModeRadio"
        Me.ViewModeRadio.Size = New Size(232, 58)
        Me.ViewModeRadio.TabIndex = 0
        Me.ViewModeRadio.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Theo thành phẩm"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Theo nguyên liệu")})
        '
        'PrintButton
        '
        Me.PrintButton.Location = New Point(500, 134)
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.Size = New Size(120, 26)
        Me.PrintButton.TabIndex = 3
        Me.PrintButton.Text = "Nhập định mức"
        '
        'ViewButton
        '
        Me.ViewButton.Location = New Point(628, 134)
        Me.ViewButton.Name = "ViewButton"
        Me.ViewButton.Size = New Size(120, 26)
        Me.ViewButton.TabIndex = 4
        Me.ViewButton.Text = "Xem"
        '
        'Cmd_List_from_bravalia
        '
        Me.Cmd_List_from_bravalia.Location = New Point(500, 166)
        Me.Cmd_List_from_bravalia.Name = "Cmd_List_from_bravalia"
        Me.Cmd_List_from_bravalia.Size = New Size(120, 26)
        Me.Cmd_List_from_bravalia.TabIndex = 5
        Me.Cmd_List_from_bravalia.Text = "Danh sách"
        '
        'PrintAllButton
        '
        Me.PrintAllButton.Location = New Point(628, 166)
        Me.PrintAllButton.Name = "PrintAllButton"
        Me.PrintAllButton.Size = New Size(120, 26)
        Me.PrintAllButton.TabIndex = 6
        Me.PrintAllButton.Text = "In tất cả"
        '
        'ExitButton
        '
        Me.ExitButton.Location = New Point(628, 260)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New Size(120, 26)
        Me.ExitButton.TabIndex = 7
        Me.ExitButton.Text = "Thoát"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New Point(500, 230)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New Size(248, 20)
        Me.ProgressBar.TabIndex = 8
        '
        'ResultGrid
        '
        Me.ResultGrid.Location = New Point(12, 296)
        Me.ResultGrid.Name = "ResultGrid"
        Me.ResultGrid.Size = New Size(736, 292)
        Me.ResultGrid.TabIndex = 9
        Me.ResultGrid.MainView = Me.ResultGridView
        '
        'ResultGridView
        '
        Me.ResultGridView.Name = "ResultGridView"
        Me.ResultGridView.GridControl = Me.ResultGrid
        '
        'MaterialNormForm2
        '
        Me.ClientSize = New Size(760, 600)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.InputGroup)
        Me.Controls.Add(Me.ViewOptionsGroup)
        Me.Controls.Add(Me.PrintButton)
        Me.Controls.Add(Me.ViewButton)
        Me.Controls.Add(Me.Cmd_List_from_bravalia)
        Me.Controls.Add(Me.PrintAllButton)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.ResultGrid)
        Me.KeyPreview = True
        Me.Name = "MaterialNormForm2"
        Me.Text = "Định mức nguyên liệu"
        Me.ResumeLayout(False)
    End Sub

End Class
