Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D

Public NotInheritable Class AllocationDialog
#Region "Khai bao bien toan cuc"
    Dim cmd As SqlCommand
    Dim cnn As SqlConnection
    Dim da As SqlDataAdapter
    Dim da1 As SqlDataAdapter
    Dim da2 As SqlDataAdapter
    Dim dt As DataTable
    Dim dt1 As DataTable
    Dim dt2 As DataTable
    Dim dt3 As DataTable
    Dim dt4 As DataTable
    Dim dt5 As DataTable
    Dim StrTu_ngay As String
    Dim StrDen_ngay As String
    Dim StrThang As String
    Dim StrGiaiDoan As String
    Dim StrNam As String
    Dim StrKy As String
    Dim activerow As Integer

#End Region

    ''' <summary>
    ''' InitializeComponent must run first, since it creates the controls; attaching handlers before
    ''' it would hit Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Each handler is attached once here; also adding a Handles clause to these methods would
        ' make every event fire twice.
        AddHandler Me.FormClosing, AddressOf AllocationDialog_FormClosing
        AddHandler Me.Load, AddressOf AllocationDialog_Load
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler CancelButton.Click, AddressOf CancelButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
    End Sub
    Private Sub AllocationDialog_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Month 1 to 12 maps to index 0 to 11 (March gives 2); setting the index raises
        ' SelectedIndexChanged, which then fills the dates and the period.
        MonthComboBox.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    Private Sub AllocationDialog_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        If cnn IsNot Nothing Then cnn.Dispose()
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthComboBox, FromDateEdit, ToDateEdit)
        ' The month comes from the selected index, padded to two digits (index 2 gives "03"), but
        ' the year always comes from G.Von_bang_ngay, whatever dates were picked.
        StrThang = (MonthComboBox.SelectedIndex + 1).ToString("00") : StrNam = G.Von_bang_ngay.Year.ToString()
        PeriodEdit.Text = StrThang & "/" & StrNam
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Moving focus on to OkButton keeps the progress bar from ever holding focus.
        OkButton.Focus()
    End Sub

    ''' <summary>Allocates 621, 622 and 627 of the dates as the option groups say, then reports per account the costs that arose (less allocations), what was allocated and, when asked, the difference.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The option indices go in the order 621, 622, 627, and PbAccounts is passed only when
        ' merging by account is checked.
        ProgressTaskLabel.Text = PbRange(FromDateEdit, ToDateEdit, {Allocation621Options.SelectedIndex, Allocation622Options.SelectedIndex, Allocation627Options.SelectedIndex}, True, ProgressBar, If(MergeByAccountCheck.Checked, PbAccounts, Nothing))
        ' An empty result stops here, before any totals are read or shown.
        If ProgressTaskLabel.Text = "" Then Return
        StrTu_ngay = FromDateEdit.Text : StrDen_ngay = ToDateEdit.Text
        ' Each array has four slots: 0 to 2 hold one account apiece and 3 holds the running total.
        Dim cost(3), done(3) As Decimal
        For i = 0 To 2
            ' The prefix plus "%" also matches sub-accounts; debits from other vouchers count as
            ' cost, credits from PbCode vouchers count as allocated, and both dates are inclusive.
            dt = AccQuery("SELECT SUM(CASE WHEN tk_no LIKE @p0 AND ma_ct <> @p1 THEN so_tien ELSE 0 END), SUM(CASE WHEN tk_co LIKE @p0 AND ma_ct = @p1 THEN so_tien ELSE 0 END) FROM Ct WHERE ngay_ct >= @p2 AND ngay_ct <= @p3",
                          {PbAccounts(i) & "%", PbCode, AccDate(FromDateEdit), AccDate(ToDateEdit)})
            ' SUM over no matching rows yields NULL, which is read as zero.
            cost(i) = If(IsDBNull(dt.Rows(0)(0)), 0D, CDec(dt.Rows(0)(0))) : done(i) = If(IsDBNull(dt.Rows(0)(1)), 0D, CDec(dt.Rows(0)(1)))
            cost(3) += cost(i) : done(3) += done(i)
        Next
        ' The rows are arising cost, allocated and difference; the columns match the array slots,
        ' the last being the total.
        Dim rows = {({CostCreditEdit, CostLaborEdit, CostProductionEdit, CostTotalEdit}), ({ScopeCreditEdit, ScopeLaborEdit, ScopeProductionEdit, ScopeTotalEdit}), ({VerifyCreditEdit, VerifyLaborEdit, VerifyProductionEdit, VerifyTotalEdit})}
        For c = 0 To 3
            rows(0)(c).Text = cost(c).ToString("N0") : rows(1)(c).Text = done(c).ToString("N0")
            ' For a cost of 1,000 and an allocated 600 this shows 400; leaving the check unticked
            ' leaves the row blank.
            rows(2)(c).Text = If(VerifyValueCheck.Checked, (cost(c) - done(c)).ToString("N0"), "")
        Next
        MainTabs.SelectedTabPage = SecondTab
    End Sub
End Class
