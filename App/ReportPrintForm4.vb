Imports Microsoft.Office.Interop
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid

''' <summary>
''' Print dialog for ledger reports. The user chooses a period, account, partner and contract, then
''' currency, language, template and single or multiple layout. The report is printed or exported to
''' Excel.
''' </summary>
Public NotInheritable Class ReportPrintForm4

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Builds the controls first, then attaches every event handler by hand; the form's Load and
    ''' FormClosed events and the Print and close buttons drive all the work that follows.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        AddHandler Me.FormClosed, AddressOf ReportPrintForm4_FormClosed
        ' These handlers are attached only after InitializeComponent has run, because the controls
        ' are created there and would still be Nothing before it.
        AddHandler Me.Load, AddressOf ReportPrintForm4_Load
        AddHandler PrintDateEdit.KeyDown, AddressOf PrintDateEdit_KeyDown
        AddHandler ToDateEdit.KeyDown, AddressOf ToDateEdit_KeyDown
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler MonthComboBox.KeyDown, AddressOf MonthComboBox_KeyDown
        AddHandler FromDateEdit.KeyDown, AddressOf FromDateEdit_KeyDown
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler AccountCodeLookup.KeyDown, AddressOf AccountCodeLookup_KeyDown
        AddHandler PartnerCodeLookup.KeyDown, AddressOf PartnerCodeLookup_KeyDown
        AddHandler ContractNumberLookup.KeyDown, AddressOf ContractNumberLookup_KeyDown
    End Sub

#End Region

    ''' <summary>
    ''' Disposed in ReportPrintForm4_FormClosed only when it is not Nothing, so any code that opens
    ''' a connection should keep it in this field for that cleanup.
    ''' </summary>
    Dim m_Cnn As SqlConnection
    Dim m_Cmd As SqlCommand

    Dim m_Ma_dvcs As String
    Dim m_Ma_Sc As String
    Dim mMaNgonNgu As String
    Dim mlan_in As String
    Dim mlanguage As String
    Dim mMa_loc_theo_the As String
    Dim t_mamo_in As String
    Dim gdbTable As String
    Dim gdbField As String
    Dim gFieldFormat As String
    Dim gTitle As String
    Dim gAlignTitle As String

    Dim cl_tu_ngay As Long

    Dim mso_tien As Double
    Dim mso_tien_nt As Double
    Dim mso_tien_0 As Double
    Dim mso_tien_nt_0 As Double
    Dim mso_tien_1 As Double
    Dim mso_tien_nt_1 As Double
    Dim mthue_suat As Double
    Dim mso_thue As Double
    Dim mso_thue_nt As Double
    Dim mso_thue_0 As Double
    Dim mso_thue_nt_0 As Double
    Dim mso_thue_1 As Double

    Dim t_ngay_ct As Date
    Dim t_to_ngay_ct As Date
    Dim t_ngay_in As Date

    Dim t_chu As String
    Dim t_fshh As String
    Dim t_server As String

    ''' <summary>
    ''' Excel instance used for the export. It is kept at form level rather than inside one method.
    ''' </summary>
    Dim xlApp As Excel.Application


    ''' <summary>
    ''' Fills the account, partner and contract lookups, then sets the default choices. Currency
    ''' index 0 later passes False to AccBalances. Language index 0 picks the first title text.
    ''' Template index 0 shows the report rather than Excel. Single-or-multi index 1 means all
    ''' accounts, with no account filter.
    ''' </summary>
    Private Sub ReportPrintForm4_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(AccountCodeLookup, SqlAccounts)
        AccFill(PartnerCodeLookup, SqlPartners)
        AccFill(ContractNumberLookup, "SELECT So_hop_dong FROM Vc_hop_dong ORDER BY So_hop_dong")
        CurrencyTypeOptions.SelectedIndex = 0 : LanguageOptions.SelectedIndex = 0 : PrintTemplateOptions.SelectedIndex = 0 : SingleOrMultiOptions.SelectedIndex = 1
        AccInitPeriod(MonthComboBox, FromDateEdit, ToDateEdit, PrintDateEdit)
    End Sub

    Private Sub ReportPrintForm4_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If m_Cnn IsNot Nothing Then m_Cnn.Dispose()
    End Sub

    ''' <summary>
    ''' Each KeyDown handler for the date, month and lookup controls hands the key event to
    ''' AccEnterTab in the same way.
    ''' </summary>
    Private Sub PrintDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ToDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub FromDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub MonthComboBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub AccountCodeLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub PartnerCodeLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ContractNumberLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>
    ''' Choosing a month recomputes the From and To dates through AccSetMonth.
    ''' </summary>
    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthComboBox, FromDateEdit, ToDateEdit)
    End Sub

    ''' <summary>
    ''' Whenever the progress bar gets focus, focus moves on to the Print button.
    ''' </summary>
    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        PrintButton.Focus()
    End Sub

    Private Sub Cmd_Thoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Print: the trial balance of the period, account by account (the one chosen with its sub-accounts, or all), for the partner and contract chosen; as a report or to Excel.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' If BookPeriod returns False, nothing is queried or printed. The three date fields passed
        ' here are the same ones read later by AccBalances and AccPeriod.
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, t_ngay_ct, t_to_ngay_ct, t_ngay_in) Then Return
        ' The list a goes to AccArg and RevFilter while the filter text is built, and then to
        ' AccBalances with that text, so its values belong with the placeholders in w.
        Dim tk = AccValue(AccountCodeLookup), a As New List(Of Object)
        ' Only single mode (index 0) has to pass BookAccount. Multi mode goes on even when no
        ' account is chosen.
        If SingleOrMultiOptions.SelectedIndex = 0 AndAlso Not BookAccount(tk) Then Return
        ' In single mode, account 131 becomes the pattern 131%, which matches 131, 1311, 1312 and
        ' so on, so sub-accounts are included. Multi mode adds no account condition. Partner and
        ' contract conditions come from RevFilter in both modes.
        Dim w = If(SingleOrMultiOptions.SelectedIndex = 0, " AND s.Tk LIKE " & AccArg(a, tk & "%"), "") & RevFilter(a, "s.Ma_dtpn", AccValue(PartnerCodeLookup), "s.so_hop_dong", AccValue(ContractNumberLookup))
        ' Balances are grouped by s.Tk and named from dmtk. The LEFT JOIN keeps balance rows whose
        ' account has no dmtk entry. The last argument is True only for currency index 1.
        Dim t = AccBalances(t_ngay_ct, t_to_ngay_ct, "s.Tk", "t.Ten_tk", " LEFT JOIN dmtk t ON t.Tk = s.Tk", w, a, CurrencyTypeOptions.SelectedIndex = 1)
        ' Template index 1 exports to Excel through the form-level xlApp. Any other index shows
        ' the trial balance with a title picked by the language index.
        If PrintTemplateOptions.SelectedIndex = 1 Then
            AccExcel(xlApp, t, "can_doi_tai_khoan")
        Else
            BookShow(BookText("BẢNG CÂN ĐỐI TÀI KHOẢN", "TRIAL BALANCE", LanguageOptions.SelectedIndex), AccPeriod(t_ngay_ct, t_to_ngay_ct, t_ngay_in), t, BalanceColumns, False)
        End If
        ' Set to its maximum after either output path. It is not reached when an earlier check
        ' returns.
        ProgressBar.Position = ProgressBar.Properties.Maximum
    End Sub
End Class
