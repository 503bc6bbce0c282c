Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinToolbars
Imports Microsoft.VisualBasic.CompilerServices
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core


''' <summary>
''' The designer half of this class supplies the Form base type, the controls and Dispose. This half
''' holds the working state and the event wiring.
''' </summary>
Public NotInheritable Class LedgerExportForm2

#Region " Var and so on "
    Private sqlConnect As SqlConnection
    Private sqlComm As SqlCommand
    Private sqlDta As SqlDataAdapter
    Private sqlDta1 As SqlDataAdapter
    Private sqlDta2 As SqlDataAdapter
    Private tmpTable As DataTable
    Private tmpTable2 As DataTable
    Private tmpTable3 As DataTable
    Private tmpTable4 As DataTable
    Private stt_rec, stt_rec_de, stt_rec0, stt_rec1 As String
    Private userid, matt, tt, so_the_tt, Type_inso, SOBrilevex, So_quyen As String
    Private Ma_qs, Ten_qs, temp, SoHD, SoTV, MA_KQ, ty_len, So_khe_uoc, Diengiai, ty_le As String
    Private Ma_SP, Ma_CT, Ma_KMP, Ma_DV, Ma_SP_KM, Ngay_kh1, Ngay_kh2, da_fs_dh As String
    Private Stt_Rec_Tu, Stt_Rec_Den, so_hd, Ten_hd As String
    Private I, tu_sos, den_sos As Integer
    Private TuNgay_, DenNgay_, Tu_ngay As Date
    Private lan_truoc, so_the As Double
    Private sl, htien, Thue, tgth, tht, tv1, tv2, tvat, tC_Chu, tC_So As Double
    Private so_tt_kq, j, so_luong_do, PageNumber, So_quyen_tong, Ghichu, vkhau1, vkhau2, t As String
    Dim xls As Excel.Application
    Dim xlb As Excel.Workbook
    Private xlsheet As Excel.Worksheet, xlsheet1 As Excel.Worksheet, xlsheet2 As Excel.Worksheet
    Private started_program As Boolean
#End Region

    ''' <summary>
    ''' InitializeComponent must run first because it creates the controls. AddHandler on a control
    ''' field that is still Nothing throws a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Events are wired here rather than with Handles clauses. A method that also carried a
        ' Handles clause for the same event would run twice per event.
        AddHandler Me.FormClosed, AddressOf LedgerExportForm2_FormClosed
        AddHandler Me.KeyDown, AddressOf LedgerExportForm2_KeyDown
        AddHandler Me.Load, AddressOf LedgerExportForm2_Load
        AddHandler BalanceGrid.KeyDown, AddressOf BalanceGrid_KeyDown
        ' Handlers attach only after InitializeComponent, so values the designer code assigns do
        ' not raise EditValueChanged. Only changes made later, in Load or by the user, reach these
        ' handlers.
        AddHandler MonthCombo.EditValueChanged, AddressOf MonthCombo_EditValueChanged
        AddHandler MonthCombo.Enter, AddressOf MonthCombo_Enter
        AddHandler VoucherCodeLookup.EditValueChanged, AddressOf VoucherCodeLookup_EditValueChanged
        AddHandler VoucherCodeLookup.Enter, AddressOf VoucherCodeLookup_Enter
        AddHandler ContractNoLookup.EditValueChanged, AddressOf ContractNoLookup_EditValueChanged
        AddHandler ContractNoLookup.Enter, AddressOf ContractNoLookup_Enter
        AddHandler DocNoLookup.EditValueChanged, AddressOf DocNoLookup_EditValueChanged
        AddHandler DocNoLookup.Enter, AddressOf DocNoLookup_Enter
        AddHandler DebtCodeLookup.Enter, AddressOf DebtCodeLookup_Enter
        AddHandler DebtCodeLookup.KeyDown, AddressOf DebtCodeLookup_KeyDown
        AddHandler DebtCodeLookup.EditValueChanged, AddressOf DebtCodeLookup_EditValueChanged
        AddHandler Txt_MATK.KeyDown, AddressOf Txt_MATK_KeyDown
        AddHandler Txt_MATK.EditValueChanged, AddressOf Txt_MATK_EditValueChanged
        AddHandler BudgetCodeLookup.Enter, AddressOf BudgetCodeLookup_Enter
        AddHandler BudgetCodeLookup.KeyDown, AddressOf BudgetCodeLookup_KeyDown
        AddHandler BudgetCodeLookup.EditValueChanged, AddressOf BudgetCodeLookup_EditValueChanged
        AddHandler CostCodeLookup.Enter, AddressOf CostCodeLookup_Enter
        AddHandler CostCodeLookup.KeyDown, AddressOf CostCodeLookup_KeyDown
        AddHandler CostCodeLookup.EditValueChanged, AddressOf CostCodeLookup_EditValueChanged
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub

End Class
