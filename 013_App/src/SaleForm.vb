Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.Data
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ColumnChooser
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win

Public Class SaleForm
    Dim connection As SqlConnection
    Public TentCode As String
    Public MatCode As String
    Public SaleId As String
    Public CustomerName As String
    Dim mode As Integer

    'DS
    Dim adapter As SqlDataAdapter

    Dim table As DataTable

    Public Sub New()
        InitializeComponent()
        ' Wiring must follow InitializeComponent, because the control fields are Nothing until it
        ' runs.
        AddHandler Me.Load, AddressOf SaleForm_Load
        AddHandler Me.FormClosing, AddressOf SaleForm_FormClosing
        AddHandler TentsText.KeyDown, AddressOf TentsText_KeyDown
        ' UpdateButton gets two Click handlers, and they run in the order they are added:
        ' UpdateButton_Click1, then UpdateButton_Click.
        AddHandler UpdateButton.Click, AddressOf UpdateButton_Click1
        AddHandler UpdateButton.Enter, AddressOf UpdateButton_Enter
        AddHandler UpdateButton.Click, AddressOf UpdateButton_Click
        AddHandler MatsCombo.KeyDown, AddressOf MatsCombo_KeyDown
        AddHandler RemainingValueEditor.KeyDown, AddressOf RemainingValueEditor_KeyDown
        AddHandler KhlkEditor.KeyDown, AddressOf KhlkEditor_KeyDown
        AddHandler UnitPriceEditor.KeyDown, AddressOf UnitPriceEditor_KeyDown
        AddHandler TxtNgayBan.KeyDown, AddressOf TxtNgayBan_KeyDown
        AddHandler HmAccountCombo.KeyDown, AddressOf HmAccountCombo_KeyDown
        AddHandler CpAccountCombo.KeyDown, AddressOf CpAccountCombo_KeyDown
        AddHandler TsAccountCombo.KeyDown, AddressOf TsAccountCombo_KeyDown
        AddHandler UnitEditor.KeyDown, AddressOf UnitEditor_KeyDown
        AddHandler TotalVndEditor.KeyDown, AddressOf TotalVndEditor_KeyDown
        AddHandler UnitPriceVndEditor.KeyDown, AddressOf UnitPriceVndEditor_KeyDown
        AddHandler QuantityEditor.KeyDown, AddressOf QuantityEditor_KeyDown
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        ' Close raises FormClosing, so SaleForm_FormClosing runs here as well and may cancel the
        ' close.
        Me.Close()
    End Sub
End Class
