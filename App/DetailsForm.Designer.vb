Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DetailsForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DetailLabel7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DetailLabel10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SummaryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SummaryLabel29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SummaryLabel30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabel24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HyperLinkEdit As DevExpress.XtraEditors.TextEdit
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        HeaderGroup = New GroupControl()
        DetailLabel1 = New LabelControl()
        DetailLabel2 = New LabelControl()
        DetailLabel3 = New LabelControl()
        DetailLabel4 = New LabelControl()
        DetailLabel5 = New LabelControl()
        DetailLabel6 = New LabelControl()
        DetailLabel7 = New LabelControl()
        DetailLabel8 = New LabelControl()
        HyperLinkEdit = New TextEdit()
        DetailGroup = New GroupControl()
        DetailLabel10 = New LabelControl()
        DetailLabel11 = New LabelControl()
        DetailLabel12 = New LabelControl()
        DetailLabel13 = New LabelControl()
        DetailLabel14 = New LabelControl()
        DetailLabel15 = New LabelControl()
        DetailLabel16 = New LabelControl()
        SummaryGroup = New GroupControl()
        SummaryLabel29 = New LabelControl()
        SummaryLabel30 = New LabelControl()
        DetailLabel17 = New LabelControl()
        DetailLabel18 = New LabelControl()
        DetailLabel19 = New LabelControl()
        DetailLabel20 = New LabelControl()
        DetailLabel21 = New LabelControl()
        DetailLabel22 = New LabelControl()
        DetailLabel23 = New LabelControl()
        DetailLabel24 = New LabelControl()
        SuspendLayout()
        '
        'HeaderGroup: four captions (left) and their values (right), the web address below
        '
        HeaderGroup.Bounds = New Rectangle(12, 12, 456, 150)
        HeaderGroup.Text = "Thông tin chung"
        DetailLabel1.Location = New Point(12, 28) : DetailLabel1.Text = "Đơn vị:"
        DetailLabel2.Location = New Point(120, 28)
        DetailLabel3.Location = New Point(12, 50) : DetailLabel3.Text = "Địa chỉ:"
        DetailLabel4.Location = New Point(120, 50)
        DetailLabel5.Location = New Point(12, 72) : DetailLabel5.Text = "Điện thoại:"
        DetailLabel6.Location = New Point(120, 72)
        DetailLabel7.Location = New Point(12, 94) : DetailLabel7.Text = "Mã số thuế:"
        DetailLabel8.Location = New Point(120, 94)
        HyperLinkEdit.Bounds = New Rectangle(120, 116, 320, 20)
        HyperLinkEdit.ReadOnly = True
        HeaderGroup.Controls.AddRange(New Control() {DetailLabel1, DetailLabel2, DetailLabel3, DetailLabel4, DetailLabel5, DetailLabel6, DetailLabel7, DetailLabel8, HyperLinkEdit})
        '
        'DetailGroup
        '
        DetailGroup.Bounds = New Rectangle(12, 168, 456, 180)
        DetailGroup.Text = "Chi tiết"
        DetailLabel10.Location = New Point(12, 28)
        DetailLabel11.Location = New Point(12, 50)
        DetailLabel12.Location = New Point(12, 72)
        DetailLabel13.Location = New Point(12, 94)
        DetailLabel14.Location = New Point(12, 116)
        DetailLabel15.Location = New Point(12, 138)
        DetailLabel16.Location = New Point(12, 160)
        DetailGroup.Controls.AddRange(New Control() {DetailLabel10, DetailLabel11, DetailLabel12, DetailLabel13, DetailLabel14, DetailLabel15, DetailLabel16})
        '
        'SummaryGroup
        '
        SummaryGroup.Bounds = New Rectangle(12, 354, 456, 150)
        SummaryGroup.Text = "Tổng hợp"
        SummaryLabel29.Location = New Point(12, 28)
        SummaryLabel30.Location = New Point(240, 28)
        DetailLabel17.Location = New Point(12, 52)
        DetailLabel18.Location = New Point(240, 52)
        DetailLabel19.Location = New Point(12, 74)
        DetailLabel20.Location = New Point(240, 74)
        DetailLabel21.Location = New Point(12, 96)
        DetailLabel22.Location = New Point(240, 96)
        DetailLabel23.Location = New Point(12, 118)
        DetailLabel24.Location = New Point(240, 118)
        SummaryGroup.Controls.AddRange(New Control() {SummaryLabel29, SummaryLabel30, DetailLabel17, DetailLabel18, DetailLabel19, DetailLabel20, DetailLabel21, DetailLabel22, DetailLabel23, DetailLabel24})
        '
        'DetailsForm
        '
        ClientSize = New Size(480, 516)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Thông tin"
        Controls.AddRange(New Control() {HeaderGroup, DetailGroup, SummaryGroup})
        Name = "DetailsForm"
        ResumeLayout(False)
    End Sub

End Class
