Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DebtRatioForm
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
        MainGroup = New GroupControl() : MonthLabel = New LabelControl() : MonthBox = New TextEdit() : LabelControl1 = New LabelControl()
        MadtpnLabel = New LabelControl() : SupplierLookup = New GridLookUpEdit() : SupplierLookupView = New GridView() : SupplierNameBox = New TextEdit()
        SecondLabel = New LabelControl() : MachineLookup = New GridLookUpEdit() : MachineLookupView = New GridView() : MachineNameBox = New TextEdit()
        DebtLabel = New LabelControl() : RatioBox = New TextEdit() : txt_dvt_tp = New LabelControl() : RatioPercentLabel = New LabelControl()
        RatioPercentBox = New TextEdit() : ItemGrid = New GridControl() : Grid_KTTYLE_YTCP_View = New GridView() : NextButton = New SimpleButton()
        SaveButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        MainGroup.Bounds = New Rectangle(10, 10, 580, 140) : MainGroup.Text = "Tỷ lệ yếu tố chi phí"
        MainGroup.Controls.AddRange(New Control() {MonthLabel, MonthBox, LabelControl1, MadtpnLabel, SupplierLookup, SupplierNameBox, SecondLabel, MachineLookup, MachineNameBox, DebtLabel, RatioBox, txt_dvt_tp, RatioPercentLabel, RatioPercentBox})
        MonthLabel.Location = New Point(15, 30) : MonthLabel.Text = "Tháng"
        MonthBox.Bounds = New Rectangle(130, 27, 80, 20)
        LabelControl1.Location = New Point(220, 30) : LabelControl1.Text = "(yyyyMM)"
        MadtpnLabel.Location = New Point(15, 56) : MadtpnLabel.Text = "Đối tượng"
        SupplierLookup.Bounds = New Rectangle(130, 53, 110, 20)
        SupplierLookup.Properties.View = SupplierLookupView
        SupplierNameBox.Bounds = New Rectangle(245, 53, 310, 20) : SupplierNameBox.ReadOnly = True
        SecondLabel.Location = New Point(15, 82) : SecondLabel.Text = "Sản phẩm"
        MachineLookup.Bounds = New Rectangle(130, 79, 110, 20)
        MachineLookup.Properties.View = MachineLookupView
        MachineNameBox.Bounds = New Rectangle(245, 79, 310, 20) : MachineNameBox.ReadOnly = True
        DebtLabel.Location = New Point(15, 108) : DebtLabel.Text = "Tỷ lệ"
        RatioBox.Bounds = New Rectangle(130, 105, 80, 20)
        txt_dvt_tp.Location = New Point(215, 108)
        RatioPercentLabel.Location = New Point(300, 108) : RatioPercentLabel.Text = "Tỷ lệ %"
        RatioPercentBox.Bounds = New Rectangle(360, 105, 80, 20)
        ItemGrid.Bounds = New Rectangle(10, 156, 580, 220)
        ItemGrid.MainView = Grid_KTTYLE_YTCP_View : Grid_KTTYLE_YTCP_View.OptionsBehavior.Editable = False
        NextButton.Bounds = New Rectangle(330, 388, 80, 26) : NextButton.Text = "Tiếp"
        SaveButton.Bounds = New Rectangle(420, 388, 80, 26) : SaveButton.Text = "Lưu"
        ExitButton.Bounds = New Rectangle(510, 388, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(600, 424)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh mục tỷ lệ yếu tố chi phí"
        Controls.AddRange(New Control() {MainGroup, ItemGrid, NextButton, SaveButton, ExitButton})
        Name = "DebtRatioForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MadtpnLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ItemGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents Grid_KTTYLE_YTCP_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SupplierLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents SupplierLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SupplierNameBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DebtLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RatioBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txt_dvt_tp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RatioPercentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RatioPercentBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MachineLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MachineLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MachineNameBox As DevExpress.XtraEditors.TextEdit
End Class
