Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InvoicePostingForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        CaptionLabel1 = New UltraLabel()
        CaptionLabel2 = New UltraLabel()
        MonthCombo = New UltraComboEditor()
        CaptionLabel3 = New UltraLabel()
        FromDateEditor = New UltraDateTimeEditor()
        CaptionLabel4 = New UltraLabel()
        ToDateEditor = New UltraDateTimeEditor()
        CaptionLabel5 = New UltraLabel()
        CustomerCodeCombo = New UltraCombo()
        CustomerNameEditor = New UltraTextEditor()
        CaptionLabel6 = New UltraLabel()
        CurrentPeriodCombo = New UltraCombo()
        CaptionLabel7 = New UltraLabel()
        PriorPeriodCombo = New UltraCombo()
        SelectAllCheck = New UltraCheckEditor()
        InvoiceGrid = New UltraGrid()
        CaptionLabel8 = New UltraLabel()
        GoodsAmountEditor = New UltraNumericEditor()
        CaptionLabel9 = New UltraLabel()
        TaxAmountEditor = New UltraNumericEditor()
        CaptionLabel10 = New UltraLabel()
        TotalAmountEditor = New UltraNumericEditor()
        CaptionLabel11 = New UltraLabel()
        VoucherDateEditor = New UltraDateTimeEditor()
        CaptionLabel12 = New UltraLabel()
        AccountNoCombo = New UltraCombo()
        CaptionLabel13 = New UltraLabel()
        AccountCoCombo = New UltraCombo()
        CaptionLabel14 = New UltraLabel()
        DiscountPercentEditor = New UltraNumericEditor()
        CaptionLabel15 = New UltraLabel()
        ProgressBar = New UltraProgressBar()
        PostButton = New UltraButton()
        ExitButton = New UltraButton()
        SuspendLayout()
        CaptionLabel1.Bounds = New Rectangle(12, 8, 640, 22)
        CaptionLabel1.Text = "HẠCH TOÁN HOÁ ĐƠN BÁN HÀNG"
        CaptionLabel1.Font = New Font("Tahoma", 11!, FontStyle.Bold)
        CaptionLabel2.Bounds = New Rectangle(12, 40, 70, 20)
        CaptionLabel2.Text = "Tháng"
        MonthCombo.Bounds = New Rectangle(85, 38, 60, 21)
        CaptionLabel3.Bounds = New Rectangle(160, 40, 55, 20)
        CaptionLabel3.Text = "Từ ngày"
        FromDateEditor.Bounds = New Rectangle(218, 38, 100, 21)
        CaptionLabel4.Bounds = New Rectangle(330, 40, 60, 20)
        CaptionLabel4.Text = "Đến ngày"
        ToDateEditor.Bounds = New Rectangle(393, 38, 100, 21)
        CaptionLabel5.Bounds = New Rectangle(12, 68, 70, 20)
        CaptionLabel5.Text = "Khách hàng"
        CustomerCodeCombo.Bounds = New Rectangle(85, 66, 110, 21)
        CustomerNameEditor.Bounds = New Rectangle(200, 66, 293, 21)
        CaptionLabel6.Bounds = New Rectangle(12, 96, 70, 20)
        CaptionLabel6.Text = "Kỳ này"
        CurrentPeriodCombo.Bounds = New Rectangle(85, 94, 110, 21)
        CaptionLabel7.Bounds = New Rectangle(210, 96, 60, 20)
        CaptionLabel7.Text = "Kỳ trước"
        PriorPeriodCombo.Bounds = New Rectangle(273, 94, 110, 21)
        SelectAllCheck.Bounds = New Rectangle(510, 66, 130, 21)
        SelectAllCheck.Text = "Chọn tất cả"
        InvoiceGrid.Bounds = New Rectangle(12, 124, 640, 220)
        InvoiceGrid.AllowUserToAddRows = False
        CaptionLabel8.Bounds = New Rectangle(12, 354, 70, 20)
        CaptionLabel8.Text = "Tiền hàng"
        GoodsAmountEditor.Bounds = New Rectangle(85, 352, 110, 21)
        CaptionLabel9.Bounds = New Rectangle(210, 354, 60, 20)
        CaptionLabel9.Text = "Tiền thuế"
        TaxAmountEditor.Bounds = New Rectangle(273, 352, 110, 21)
        CaptionLabel10.Bounds = New Rectangle(400, 354, 70, 20)
        CaptionLabel10.Text = "Tổng cộng"
        TotalAmountEditor.Bounds = New Rectangle(475, 352, 120, 21)
        CaptionLabel11.Bounds = New Rectangle(12, 384, 70, 20)
        CaptionLabel11.Text = "Ngày CT"
        VoucherDateEditor.Bounds = New Rectangle(85, 382, 110, 21)
        CaptionLabel12.Bounds = New Rectangle(210, 384, 60, 20)
        CaptionLabel12.Text = "TK nợ"
        AccountNoCombo.Bounds = New Rectangle(273, 382, 110, 21)
        CaptionLabel13.Bounds = New Rectangle(400, 384, 70, 20)
        CaptionLabel13.Text = "TK có"
        AccountCoCombo.Bounds = New Rectangle(475, 382, 120, 21)
        CaptionLabel14.Bounds = New Rectangle(12, 414, 70, 20)
        CaptionLabel14.Text = "Chiết khấu %"
        DiscountPercentEditor.Bounds = New Rectangle(85, 412, 60, 21)
        CaptionLabel15.Bounds = New Rectangle(160, 414, 300, 20)
        CaptionLabel15.Text = "(bỏ trống: hạch toán tổng cộng hoá đơn)"
        ProgressBar.Bounds = New Rectangle(12, 442, 640, 14)
        PostButton.Bounds = New Rectangle(472, 464, 86, 26)
        PostButton.Text = "Hạch toán"
        ExitButton.Bounds = New Rectangle(566, 464, 86, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(664, 502)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Hạch toán hoá đơn"
        Controls.AddRange(New Control() {CaptionLabel1, CaptionLabel2, MonthCombo, CaptionLabel3, FromDateEditor, CaptionLabel4, ToDateEditor, CaptionLabel5, CustomerCodeCombo, CustomerNameEditor, CaptionLabel6, CurrentPeriodCombo, CaptionLabel7, PriorPeriodCombo, SelectAllCheck, InvoiceGrid, CaptionLabel8, GoodsAmountEditor, CaptionLabel9, TaxAmountEditor, CaptionLabel10, TotalAmountEditor, CaptionLabel11, VoucherDateEditor, CaptionLabel12, AccountNoCombo, CaptionLabel13, AccountCoCombo, CaptionLabel14, DiscountPercentEditor, CaptionLabel15, ProgressBar, PostButton, ExitButton})
        Name = "InvoicePostingForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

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

    Friend WithEvents CustomerCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents AccountNoCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents AccountCoCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents InvoiceGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents VoucherDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents SelectAllCheck As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents CurrentPeriodCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CaptionLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CaptionLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CaptionLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CustomerNameEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CaptionLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CaptionLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CaptionLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CaptionLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TotalAmountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TaxAmountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents GoodsAmountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents CaptionLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CaptionLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CaptionLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PostButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ToDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents FromDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents MonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CaptionLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CaptionLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CaptionLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PriorPeriodCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CaptionLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents CaptionLabel15 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DiscountPercentEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
