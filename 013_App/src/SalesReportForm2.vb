Imports System.Data.SqlClient
Imports Microsoft.Office.Interop.Excel
Public NotInheritable Class SalesReportForm2

    Dim cnn As SqlConnection
    Dim cmd As SqlCommand
    Dim xlApp As Microsoft.Office.Interop.Excel.Application, xlBook As Microsoft.Office.Interop.Excel.Workbook, xlSheet As Microsoft.Office.Interop.Excel.Worksheet

    Dim svung As String, scn As String, ssua As String, smakh As String, snhomhh As String, sma_nv_ban As String
    Dim sfromdate As Date, sTodate As Date, spre_date As Date
    Dim smadmco As String, smatiepthi As String

    Dim sNgayIn As String
    Dim soption As String, iCount As Integer, snguon As String
    Dim shopdong As String
    Dim scurrency As String
    Dim sma_dm As String
    Dim stk_doanhthu As String

    ''' <summary>
    ''' These lists are declared without New and stay Nothing until assigned.
    ''' </summary>
    Dim colName As List(Of String)
    Dim head1 As List(Of String)
    Dim colWidth As List(Of Integer)

    Public Sub New()
        InitializeComponent()
        ' Each AddHandler adds another subscription, so attaching the same handler twice, or also
        ' declaring it with Handles, would run it twice per event.
        AddHandler Me.FormClosing, AddressOf SalesReportForm2_FormClosing
        AddHandler Me.KeyDown, AddressOf SalesReportForm2_KeyDown
        AddHandler Me.Load, AddressOf SalesReportForm2_Load
        AddHandler MonthComboEditor.SelectionChanged, AddressOf MonthComboEditor_SelectionChanged
        AddHandler ListAllButton.Click, AddressOf ListAllButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler RegionCombo.KeyDown, AddressOf RegionCombo_KeyDown
        AddHandler SalesStaffCombo.KeyDown, AddressOf SalesStaffCombo_KeyDown
        AddHandler VoucherCombo.KeyDown, AddressOf VoucherCombo_KeyDown
        AddHandler ContractCombo.KeyDown, AddressOf ContractCombo_KeyDown
        AddHandler CustomerCombo.KeyDown, AddressOf CustomerCombo_KeyDown
        AddHandler Cbo_nhom_hh.KeyDown, AddressOf Cbo_nhom_hh_KeyDown
        AddHandler CompanyCombo.KeyDown, AddressOf CompanyCombo_KeyDown
        AddHandler Cbo_ma_tiep_thi.KeyDown, AddressOf Cbo_ma_tiep_thi_KeyDown
    End Sub

End Class
