Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InventorySummaryForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New LabelControl()
        MainGroup = New GroupControl()
        MonthComboBox = New ComboBoxEdit()
        SecondLabel = New LabelControl()
        OkButton = New SimpleButton()
        ExitButton = New SimpleButton()
        ToDateText = New TextEdit()
        FourthLabel = New LabelControl()
        FromDateText = New TextEdit()
        ThirdLabel = New LabelControl()
        ProgressBar = New ProgressBarControl()
        MaterialStockText = New TextEdit()
        FifthLabel = New LabelControl()
        ProductStockText = New TextEdit()
        FirstLabel = New LabelControl()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10)
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        TitleLabel.Text = "BẢNG TỔNG HỢP NHẬP XUẤT TỒN"
        MainGroup.Bounds = New Rectangle(12, 36, 396, 150)
        MainGroup.Text = "Điều kiện"
        SecondLabel.Location = New Point(10, 28)
        SecondLabel.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(110, 25, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        ThirdLabel.Location = New Point(10, 54)
        ThirdLabel.Text = "Từ ngày"
        FromDateText.Bounds = New Rectangle(110, 51, 90, 20)
        FourthLabel.Location = New Point(210, 54)
        FourthLabel.Text = "Đến ngày"
        ToDateText.Bounds = New Rectangle(280, 51, 90, 20)
        FirstLabel.Location = New Point(10, 84)
        FirstLabel.Text = "TK vật tư"
        MaterialStockText.Bounds = New Rectangle(110, 81, 260, 20)
        FifthLabel.Location = New Point(10, 110)
        FifthLabel.Text = "TK thành phẩm, hàng hoá"
        ProductStockText.Bounds = New Rectangle(160, 107, 210, 20)
        ProgressBar.Bounds = New Rectangle(12, 192, 396, 14)
        OkButton.Bounds = New Rectangle(238, 214, 80, 26)
        OkButton.Text = "Đồng ý"
        ExitButton.Bounds = New Rectangle(328, 214, 80, 26)
        ExitButton.Text = "Thoát"
        MainGroup.Controls.AddRange(New Control() {SecondLabel, MonthComboBox, ThirdLabel, FromDateText, FourthLabel, ToDateText, FirstLabel, MaterialStockText, FifthLabel, ProductStockText})
        ClientSize = New Size(420, 250)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Bảng tổng hợp nhập xuất tồn"
        Controls.AddRange(New Control() {TitleLabel, MainGroup, ProgressBar, OkButton, ExitButton})
        Name = "InventorySummaryForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToDateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FourthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ThirdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents MaterialStockText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FifthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductStockText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstLabel As DevExpress.XtraEditors.LabelControl
End Class
