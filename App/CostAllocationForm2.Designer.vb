Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CostAllocationForm2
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
        FirstLabel = New LabelControl() : FirstGroup = New GroupControl() : FifteenthLabel = New LabelControl() : ProcessingMonthCombo = New ComboBoxEdit() : LoadDataButton = New SimpleButton()
        SecondLabel = New LabelControl() : VoucherCodeLookUp = New GridLookUpEdit() : VoucherCodeView = New GridView() : VoucherNameEdit = New TextEdit() : InputGroup = New GroupControl()
        NinthLabel = New LabelControl() : VoucherNumberEdit = New TextEdit() : TenthLabel = New LabelControl() : VoucherDateEdit = New TextEdit() : EleventhLabel = New LabelControl() : VoucherMonthEdit = New TextEdit()
        EighthLabel = New LabelControl() : CategoryEdit = New TextEdit() : ThirdLabel = New LabelControl() : FourthLabel = New LabelControl() : FifthLabel = New LabelControl() : SixthLabel = New LabelControl()
        SeventhLabel = New LabelControl() : TwelfthLabel = New LabelControl() : ThirteenthLabel = New LabelControl() : FourteenthLabel = New LabelControl() : RawMaterialCostEdit = New TextEdit()
        LaborCostEdit = New TextEdit() : MtcCostEdit = New TextEdit() : ProcessingCostEdit = New TextEdit() : TotalCostEdit = New TextEdit() : WipRawMaterialEdit = New TextEdit() : WipLaborEdit = New TextEdit()
        WipMtcEdit = New TextEdit() : WipProcessingEdit = New TextEdit() : WipTotalEdit = New TextEdit() : CumulativeRawMaterialEdit = New TextEdit() : CumulativeLaborEdit = New TextEdit()
        CumulativeMtcEdit = New TextEdit() : CumulativeProcessingEdit = New TextEdit() : CumulativeTotalEdit = New TextEdit() : CostGridControl = New GridControl() : CostGridView = New GridView()
        ProgressBar = New ProgressBarControl() : SaveButton = New SimpleButton() : ContinueButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        FirstLabel.Location = New Point(12, 8)
        FirstLabel.Text = "NHẬP CHI PHÍ GIÁ THÀNH CÔNG TRÌNH"
        FirstLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        FirstGroup.Bounds = New Rectangle(12, 32, 616, 56)
        FirstGroup.Text = "Tháng và công trình"
        FirstGroup.Controls.AddRange(New Control() {FifteenthLabel, ProcessingMonthCombo, LoadDataButton, SecondLabel, VoucherCodeLookUp, VoucherNameEdit})
        FifteenthLabel.Location = New Point(10, 28)
        FifteenthLabel.Text = "Tháng"
        ProcessingMonthCombo.Bounds = New Rectangle(60, 25, 50, 20)
        ProcessingMonthCombo.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        LoadDataButton.Bounds = New Rectangle(116, 23, 60, 24)
        LoadDataButton.Text = "Nạp"
        SecondLabel.Location = New Point(190, 28)
        SecondLabel.Text = "Công trình"
        VoucherCodeLookUp.Bounds = New Rectangle(260, 25, 100, 20)
        VoucherCodeLookUp.Properties.View = VoucherCodeView
        VoucherNameEdit.Bounds = New Rectangle(366, 25, 240, 20)
        InputGroup.Bounds = New Rectangle(12, 94, 616, 160)
        InputGroup.Text = "Giá thành nghiệm thu"
        InputGroup.Controls.AddRange(New Control() {NinthLabel, VoucherNumberEdit, TenthLabel, VoucherDateEdit, EleventhLabel, VoucherMonthEdit, EighthLabel, CategoryEdit, ThirdLabel, FourthLabel, FifthLabel, SixthLabel,
            SeventhLabel, TwelfthLabel, ThirteenthLabel, FourteenthLabel, RawMaterialCostEdit, LaborCostEdit, MtcCostEdit, ProcessingCostEdit, TotalCostEdit, WipRawMaterialEdit, WipLaborEdit, WipMtcEdit, WipProcessingEdit,
            WipTotalEdit, CumulativeRawMaterialEdit, CumulativeLaborEdit, CumulativeMtcEdit, CumulativeProcessingEdit, CumulativeTotalEdit})
        Dim heads = {NinthLabel, TenthLabel, EleventhLabel, EighthLabel}, boxes = {VoucherNumberEdit, VoucherDateEdit, VoucherMonthEdit, CategoryEdit}, names = {"Số CT", "Ngày", "Kỳ", "Hạng mục"}
        For i = 0 To 3
            heads(i).Location = New Point(10 + 150 * i, 28) : heads(i).Text = names(i) : boxes(i).Bounds = New Rectangle(68 + 150 * i, 25, 80, 20)
        Next
        CategoryEdit.Width = 94 : VoucherMonthEdit.ReadOnly = True
        Dim cols = {ThirdLabel, FourthLabel, FifthLabel, SixthLabel, SeventhLabel}, rows = {TwelfthLabel, ThirteenthLabel, FourteenthLabel}
        Dim grid = {New TextEdit() {RawMaterialCostEdit, LaborCostEdit, MtcCostEdit, ProcessingCostEdit, TotalCostEdit}, New TextEdit() {WipRawMaterialEdit, WipLaborEdit, WipMtcEdit, WipProcessingEdit, WipTotalEdit},
            New TextEdit() {CumulativeRawMaterialEdit, CumulativeLaborEdit, CumulativeMtcEdit, CumulativeProcessingEdit, CumulativeTotalEdit}}
        names = {"NVL", "Nhân công", "Máy thi công", "SX chung", "Tổng cộng", "Nghiệm thu", "Dở dang", "Lũy kế phát sinh"}
        For c = 0 To 4
            cols(c).Location = New Point(110 + 100 * c, 54) : cols(c).Text = names(c)
            For r = 0 To 2
                grid(r)(c).Bounds = New Rectangle(110 + 100 * c, 72 + 28 * r, 94, 20) : grid(r)(c).ReadOnly = r > 0 OrElse c = 4
            Next
        Next
        For r = 0 To 2
            rows(r).Location = New Point(10, 75 + 28 * r) : rows(r).Text = names(5 + r)
        Next
        CostGridControl.Bounds = New Rectangle(12, 260, 616, 180)
        CostGridControl.MainView = CostGridView : CostGridView.OptionsBehavior.Editable = False
        ProgressBar.Bounds = New Rectangle(12, 446, 616, 12)
        SaveButton.Bounds = New Rectangle(368, 464, 80, 26)
        SaveButton.Text = "Lưu"
        ContinueButton.Bounds = New Rectangle(458, 464, 80, 26)
        ContinueButton.Text = "Tiếp"
        ExitButton.Bounds = New Rectangle(548, 464, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(640, 500)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Nhập chi phí giá thành"
        Controls.AddRange(New Control() {FirstLabel, FirstGroup, InputGroup, CostGridControl, ProgressBar, SaveButton, ContinueButton, ExitButton})
        Name = "CostAllocationForm2"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents FirstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SeventhLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RawMaterialCostEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContinueButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents VoucherNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CostGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents CostGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FifthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProcessingCostEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FourthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MtcCostEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ThirdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LaborCostEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SixthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalCostEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WipTotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WipProcessingEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WipMtcEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WipLaborEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WipRawMaterialEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EighthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NinthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EleventhLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherMonthEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents FourteenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirteenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TwelfthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CumulativeTotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CumulativeProcessingEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CumulativeMtcEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CumulativeLaborEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CumulativeRawMaterialEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FifteenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProcessingMonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LoadDataButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents VoucherCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents VoucherCodeView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
