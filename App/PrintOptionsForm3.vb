Imports Microsoft.VisualBasic
Imports System
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports System.Xml.XPath
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraReports.UI
''' <summary>
''' Lets the user pick an account, a period and print options, then builds and shows that account's
''' detailed ledger report. Load fills the account lookup, selects the first choice in each option
''' group, ticks the child-account box and sets up the period controls; picking a month resets the
''' from and to dates. Print checks the period and account, stores them in the form's fields,
''' fetches the ledger rows and hands them to BookShow with a title, period text and columns.
''' </summary>
Public NotInheritable Class PrintOptionsForm3
    Dim cnOracle As SqlConnection
    Dim cmdnOracle As SqlCommand
    Dim sTuNgay As Date
    Dim sdenNgay As Date
    Dim sNgayCT As Date
    Dim sdathang As String
    Dim sdathang1 As String
    Dim sdathang2 As String
    Dim sMadv As String
    Dim msgMa_dvcs As String
    Dim stenct As String
    Dim stenreport As String
    Dim TenHVTChu As String
    Dim sMaTK As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent creates the controls, since the
        ' fields are Nothing before it; every further AddHandler for the same event makes its
        ' handler run again.
        AddHandler CancelButton.Click, AddressOf CancelButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
    End Sub

    Private Sub PrintOptionsForm3_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        AccFill(AccountLookUp, SqlAccounts)
        ColorModeGroup.SelectedIndex = 0 : LanguageGroup.SelectedIndex = 0 : CurrencyTypeGroup.SelectedIndex = 0 : ChildAccountCheck.Checked = True
        AccInitPeriod(MonthCombo, txt_tu_ngay, ToDateEdit, PrintDateEdit)
    End Sub

    Private Sub MonthCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthCombo, txt_tu_ngay, ToDateEdit)
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Focus moves straight to the Print button, so the progress bar never keeps focus.
        PrintButton.Focus()
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Print: the account's ledger (its sub-accounts too when asked) with the document type and preparer columns checked, in the colour and language chosen.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Printing stops here when BookPeriod returns False; otherwise sTuNgay, sdenNgay and
        ' sNgayCT are read as the period below.
        If Not BookPeriod(txt_tu_ngay, ToDateEdit, PrintDateEdit, sTuNgay, sdenNgay, sNgayCT) Then Return
        sMaTK = AccValue(AccountLookUp)
        If Not BookAccount(sMaTK) Then Return
        ' The same list a goes to AccCondition and then to AccLedger, so whatever the condition
        ' adds to it reaches AccLedger.
        Dim a As New List(Of Object), lang = LanguageGroup.SelectedIndex
        Dim t = AccLedger(sTuNgay, sdenNgay, AccCondition("s.Tk", sMaTK, "", False, ChildAccountCheck.Checked, a), a, CurrencyTypeGroup.SelectedIndex = 1, True)
        ' An unchecked document-type or preparer box puts an empty string in that column's slot,
        ' so the other names keep their positions.
        BookShow(BookText("SỔ CHI TIẾT TÀI KHOẢN " & sMaTK, "ACCOUNT LEDGER " & sMaTK, lang), AccPeriod(sTuNgay, sdenNgay, sNgayCT), t,
                 BookColumns(LedgerColumns, lang, "ngay_ct", "so_ct", If(DocumentTypeCheck.Checked, "ma_ct", ""), "dien_giai", "Tk_du", If(PreparerCheck.Checked, "nguoi_lap", ""), "Ps_no", "Ps_co", "Du"), ColorModeGroup.SelectedIndex = 0)
    End Sub
End Class
