Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllocationRateForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New LabelControl() : InputGroup = New GroupControl() : ContractLabel = New LabelControl() : ContractLookUp = New LookUpEdit() : ContractNameTextBox = New TextEdit()
        PercentLabel = New LabelControl() : RateTextBox = New TextEdit() : Cmd_Tiep = New SimpleButton() : RateGrid = New GridControl() : RateGridView = New GridView()
        CopyButton = New SimpleButton() : SaveButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Text = "TỶ LỆ PHÂN BỔ THEO CÔNG TRÌNH"
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        InputGroup.Bounds = New Rectangle(12, 36, 500, 82)
        InputGroup.Controls.AddRange(New Control() {ContractLabel, ContractLookUp, ContractNameTextBox, PercentLabel, RateTextBox, Cmd_Tiep})
        ContractLabel.Location = New Point(10, 28)
        ContractLabel.Text = "Công trình"
        ContractLookUp.Bounds = New Rectangle(90, 25, 100, 20)
        ContractLookUp.Properties.DisplayMember = "Ma_dtgt" : ContractLookUp.Properties.ValueMember = "Ma_dtgt"
        ContractNameTextBox.Bounds = New Rectangle(200, 25, 290, 20)
        ContractNameTextBox.ReadOnly = True
        PercentLabel.Location = New Point(10, 56)
        PercentLabel.Text = "Tỷ lệ (%)"
        RateTextBox.Bounds = New Rectangle(90, 53, 100, 20)
        Cmd_Tiep.Bounds = New Rectangle(410, 50, 80, 26)
        Cmd_Tiep.Text = "Tiếp"
        RateGrid.Bounds = New Rectangle(12, 124, 500, 200)
        RateGrid.MainView = RateGridView : RateGridView.OptionsBehavior.Editable = False
        CopyButton.Bounds = New Rectangle(252, 332, 80, 26)
        CopyButton.Text = "Lấy theo 621"
        SaveButton.Bounds = New Rectangle(342, 332, 80, 26)
        SaveButton.Text = "Lưu"
        ExitButton.Bounds = New Rectangle(432, 332, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(524, 368)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Tỷ lệ phân bổ theo công trình"
        Controls.AddRange(New Control() {TitleLabel, InputGroup, RateGrid, CopyButton, SaveButton, ExitButton})
        Name = "AllocationRateForm"
        ResumeLayout(False)
    End Sub

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PercentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RateTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ContractLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cmd_Tiep As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContractNameTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RateGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents RateGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CopyButton As DevExpress.XtraEditors.SimpleButton
End Class
