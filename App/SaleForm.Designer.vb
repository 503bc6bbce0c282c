Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ColumnChooser
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SaleForm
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
        DetailsGroupBox = New UltraGroupBox() : TentsText = New UltraTextEditor() : TitleLabel = New UltraLabel() : UpdateButton = New UltraButton() : MatsCombo = New UltraCombo()
        TentsLabel = New UltraLabel() : lblMats = New UltraLabel() : RemainingValueLabel = New UltraLabel() : RemainingValueEditor = New UltraNumericEditor() : Label3 = New UltraLabel()
        KhlkEditor = New UltraNumericEditor() : Label1 = New UltraLabel() : UnitPriceEditor = New UltraNumericEditor() : TxtNgayBan = New UltraDateTimeEditor() : HmAccountCombo = New UltraCombo()
        CpAccountCombo = New UltraCombo() : TsAccountCombo = New UltraCombo() : UltraLabel6 = New UltraLabel() : UnitEditor = New UltraTextEditor() : Label2 = New UltraLabel() : Label7 = New UltraLabel()
        TotalVndEditor = New UltraNumericEditor() : Label5 = New UltraLabel() : UnitPriceVndEditor = New UltraNumericEditor() : Label4 = New UltraLabel() : QuantityEditor = New UltraNumericEditor()
        Label10 = New UltraLabel() : Label9 = New UltraLabel() : Label8 = New UltraLabel() : CloseButton = New UltraButton()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 8, 400, 22) : TitleLabel.Text = "THANH LÝ, NHƯỢNG BÁN TÀI SẢN CỐ ĐỊNH" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        DetailsGroupBox.Bounds = New Rectangle(12, 34, 520, 236) : DetailsGroupBox.Text = "Tài sản"
        VcRow(DetailsGroupBox, 8, 20, lblMats, 100, "Mã tài sản", MatsCombo, 130, Nothing, Label2, 100, "Ngày bán", TxtNgayBan, 160, Nothing)
        VcRow(DetailsGroupBox, 8, 46, TentsLabel, 100, "Tên tài sản", TentsText, 394, Nothing)
        VcRow(DetailsGroupBox, 8, 72, UltraLabel6, 100, "Đơn vị tính", UnitEditor, 130, Nothing, Label4, 100, "Số lượng", QuantityEditor, 160, Nothing)
        VcRow(DetailsGroupBox, 8, 98, Label1, 100, "Đơn giá ngoại tệ", UnitPriceEditor, 130, Nothing, Label5, 100, "Đơn giá VNĐ", UnitPriceVndEditor, 160, Nothing)
        VcRow(DetailsGroupBox, 8, 124, Label3, 100, "Hao mòn luỹ kế", KhlkEditor, 130, Nothing, Label7, 100, "Tiền bán VNĐ", TotalVndEditor, 160, Nothing)
        VcRow(DetailsGroupBox, 8, 150, RemainingValueLabel, 100, "Giá trị còn lại", RemainingValueEditor, 130, Nothing)
        VcRow(DetailsGroupBox, 8, 180, Label8, 100, "TK hao mòn", HmAccountCombo, 130, Nothing, Label9, 100, "TK chi phí", CpAccountCombo, 160, Nothing)
        VcRow(DetailsGroupBox, 8, 206, Label10, 100, "TK tài sản", TsAccountCombo, 130, Nothing)
        UpdateButton.Bounds = New Rectangle(352, 278, 86, 26) : UpdateButton.Text = "Cập nhật"
        CloseButton.Bounds = New Rectangle(446, 278, 86, 26) : CloseButton.Text = "Thoát"
        ClientSize = New Size(544, 316)
        Controls.AddRange(New Control() {TitleLabel, DetailsGroupBox, UpdateButton, CloseButton})
        StartPosition = FormStartPosition.CenterScreen
        Text = "Thanh lý, nhượng bán tài sản"
        Name = "SaleForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents DetailsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TentsText As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UpdateButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents MatsCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TentsLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblMats As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RemainingValueLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RemainingValueEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents KhlkEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UnitPriceEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtNgayBan As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents HmAccountCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CpAccountCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TsAccountCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UnitEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TotalVndEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UnitPriceVndEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents QuantityEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CloseButton As Infragistics.Win.Misc.UltraButton
End Class
