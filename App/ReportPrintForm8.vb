Imports DevExpress.XtraEditors
Imports ADODB

Public NotInheritable Class ReportPrintForm8

    Dim cnCheck As ADODB.Connection
    Private m_LoaiTien_VN As String
    Private m_LoaiTien_UN As String
    Private m_LoaiTien_KH As String
    Private m_NgonNgu_VN As String
    Private m_NgonNgu_TH As String
    Private m_NgonNgu_KH As String
    ''' <summary>
    ''' The from, to and print dates are passed to BookPeriod in PrintButton_Click and then handed
    ''' on to both report builders.
    ''' </summary>
    Private m_Ngay_til As Date
    Private m_Ngay_den As Date
    Private m_NgayCT As Date

    ''' <summary>
    ''' InitializeComponent runs first so the designer's controls exist before any later code in the
    ''' constructor uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ReportPrintForm8_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Index 0 on each option selects the defaults: the per-month layout, no foreign-currency
        ' flag, and all costs without the costing-object filter.
        PrintTypeOption.SelectedIndex = 0 : OptLoaiTien.SelectedIndex = 0 : AllItemsOption.SelectedIndex = 0
        AccInitPeriod(MonthComboBox, FromDateEdit, ToDateEdit, PrintDateEdit)
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthComboBox.SelectedIndexChanged
        AccSetMonth(MonthComboBox, FromDateEdit, ToDateEdit)
    End Sub

    ''' <summary>The costs of the period (621, 622, 627), one line per month by element or each voucher line; all, or only those not yet given a costing object.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintButton.Click
        ' When BookPeriod returns False, nothing is built or shown.
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, m_Ngay_til, m_Ngay_den, m_NgayCT) Then Return
        ' w stays empty unless the second AllItemsOption is chosen, which keeps only lines whose
        ' c.ma_dtgt is null or empty.
        Dim a As New List(Of Object), nt = OptLoaiTien.SelectedIndex = 1, w = If(AllItemsOption.SelectedIndex = 1, " AND ISNULL(c.ma_dtgt, '') = ''", "")
        ' The month key joins year and month into six characters, so a voucher dated in March 2024
        ' gives 2024 * 100 + 3 = 202403, which sorts by month.
        Dim subtitle = AccPeriod(m_Ngay_til, m_Ngay_den, m_NgayCT), month = "CAST(YEAR(c.ngay_ct) * 100 + MONTH(c.ngay_ct) AS nvarchar(6))"
        If PrintTypeOption.SelectedIndex = 1 Then
            ' The subquery keeps only voucher lines whose Ct row debits an account starting 621,
            ' 622 or 627, with any costing-object filter applied inside it.
            w = " AND s.Id IN (SELECT c.Id FROM Ct c WHERE LEFT(c.tk_no, 3) IN ('621', '622', '627')" & w & ")"
            BookShow("BẢNG KÊ CHI PHÍ", subtitle, BookJournal(m_Ngay_til, m_Ngay_den, w, a, nt), BookColumns(JournalColumns, 0), False)
        Else
            BookShow("BẢNG KÊ CHI PHÍ THEO KỲ", subtitle, CostElements(m_Ngay_til, m_Ngay_den, month, month, w, a, nt), ElementColumns, False)
        End If
        ' The progress bar is filled after either report is shown.
        ProgressBar.Position = ProgressBar.Properties.Maximum
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

End Class
