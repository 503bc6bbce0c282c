Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OrderForm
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
        FirstLabel = New LabelControl() : MainGroup = New GroupControl() : lbl_MaLenh = New LabelControl() : CommandCodeBox = New TextEdit()
        CommandNameLabel = New LabelControl() : CommandNameBox = New TextEdit() : DateLabel = New LabelControl() : DateBox = New TextEdit()
        CustomerCodeLabel = New LabelControl() : CustomerLookup = New GridLookUpEdit() : CustomerLookupView = New GridView()
        CustomerNameLabel = New LabelControl() : Txt_TenKH = New TextEdit() : ContentLabel = New LabelControl() : ContentBox = New TextEdit()
        AddButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        FirstLabel.Location = New Point(12, 10) : FirstLabel.Text = "LỆNH SẢN XUẤT" : FirstLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        MainGroup.Bounds = New Rectangle(10, 34, 440, 170) : MainGroup.Text = "Thông tin lệnh"
        MainGroup.Controls.AddRange(New Control() {lbl_MaLenh, CommandCodeBox, CommandNameLabel, CommandNameBox, DateLabel, DateBox, CustomerCodeLabel, CustomerLookup, CustomerNameLabel, Txt_TenKH, ContentLabel, ContentBox})
        lbl_MaLenh.Location = New Point(15, 30) : lbl_MaLenh.Text = "Mã lệnh"
        CommandCodeBox.Bounds = New Rectangle(110, 27, 120, 20)
        CommandNameLabel.Location = New Point(15, 56) : CommandNameLabel.Text = "Tên lệnh"
        CommandNameBox.Bounds = New Rectangle(110, 53, 315, 20)
        DateLabel.Location = New Point(15, 82) : DateLabel.Text = "Ngày"
        DateBox.Bounds = New Rectangle(110, 79, 120, 20)
        CustomerCodeLabel.Location = New Point(15, 108) : CustomerCodeLabel.Text = "Khách hàng"
        CustomerLookup.Bounds = New Rectangle(110, 105, 120, 20)
        CustomerLookup.Properties.View = CustomerLookupView
        CustomerNameLabel.Location = New Point(240, 82) : CustomerNameLabel.Text = "Tên khách hàng"
        Txt_TenKH.Bounds = New Rectangle(235, 105, 190, 20)
        ContentLabel.Location = New Point(15, 134) : ContentLabel.Text = "Nội dung"
        ContentBox.Bounds = New Rectangle(110, 131, 315, 20)
        AddButton.Bounds = New Rectangle(280, 214, 80, 26) : AddButton.Text = "Thêm"
        ExitButton.Bounds = New Rectangle(370, 214, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(460, 250)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh mục lệnh sản xuất"
        Controls.AddRange(New Control() {FirstLabel, MainGroup, AddButton, ExitButton})
        Name = "OrderForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ContentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContentBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CommandNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_MaLenh As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CommandNameBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CustomerCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_TenKH As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CommandCodeBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CustomerLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CustomerLookupView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
