' Builds, shows and stores the per-partner balances of one account on one day. Choice reads the
' account code into msql and passes the period dates mtungay and mdenngay, and BalanceDate derives
' the balance day from them and BalanceOptions, so each action calls Choice before it uses
' BalanceDate. Computed balances from the vouchers, or balances stored in So_du_dtpn, land in
' dt_Matk through ShowBalances. The user can remove rows there with the Delete key. Writing first
' deletes the stored rows for that day and account, then inserts each row still in dt_Matk. Both
' ImportButton and Cmd_LuuToTable run the same writing handler.
Imports System.Data.SqlClient
Public NotInheritable Class OpeningBalanceForm
    Dim cnStr As SqlConnection
    Dim cmdTmp As SqlCommand
    Dim type_db As String
    Dim msql As String
    Dim sSQl As String
    Dim mnam As String
    Dim mthang As String
    Dim mtungay As Date
    Dim mdenngay As Date
    Dim tendata As String
    Dim path As String
    Dim database As String
    Dim da As SqlDataAdapter
    Dim dt_Matk As DataTable

    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosing, AddressOf OpeningBalanceForm_FormClosing
        AddHandler Me.Load, AddressOf OpeningBalanceForm_Load
        AddHandler Grid.KeyDown, AddressOf Grid_KeyDown
        AddHandler txt_thang.SelectedIndexChanged, AddressOf txt_thang_SelectedIndexChanged
        AddHandler txt_thang.KeyDown, AddressOf txt_thang_KeyDown
        AddHandler ProcessBalanceButton.Click, AddressOf ProcessBalanceButton_Click
        AddHandler ImportButton.Click, AddressOf ImportButton_Click
        AddHandler Cmd_LuuToTable.Click, AddressOf ImportButton_Click
        AddHandler DeleteOldButton.Click, AddressOf DeleteOldButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler LoadGridButton.Click, AddressOf LoadGridButton_Click
    End Sub

    Private Sub OpeningBalanceForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(AccountCodeLookup, SqlAccounts) : AccFill(PartnerCodeLookup, SqlPartners)
        BalanceOptions.SelectedIndex = 0
        ' The index is zero-based, so the month of G.Von_bang_ngay minus one selects that month.
        txt_thang.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    Private Sub OpeningBalanceForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        If cnStr IsNot Nothing Then cnStr.Dispose()
    End Sub

    Private Sub txt_thang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(txt_thang, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub txt_thang_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>Delete takes the partner's row out of the balances before they are written.</summary>
    Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim r = DataGridView.GetFocusedDataRow()
        ' AcceptChanges removes the deleted row from dt_Matk at once. Without it, the row would
        ' stay in Rows in the Deleted state, and reading its fields in ImportButton_Click would
        ' throw.
        If e.KeyCode = Keys.Delete AndAlso r IsNot Nothing Then r.Delete() : dt_Matk.AcceptChanges()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>The account chosen and the day the balances open: the day after the period (closing balances) or its first day (opening balances); False with a message when no account is chosen.</summary>
    Private Function Choice() As Boolean
        ' msql holds the chosen account code here and is used as the Tk value by every query
        ' below.
        msql = AccValue(AccountCodeLookup)
        If msql = "" Then MsgBox("Chưa chọn tài khoản.", MsgBoxStyle.Exclamation) : Return False
        ' mtungay and mdenngay are passed here, and BalanceDate reads them, so BalanceDate is only
        ' meaningful after Choice returns True.
        If Not BookPeriod(FromDateEdit, ToDateEdit, Nothing, mtungay, mdenngay, Nothing) Then Return False
        Return True
    End Function

    Private ReadOnly Property BalanceDate As Date
        Get
            ' With option 0 the closing balances are dated the day after the period ends, so a
            ' period ending on the 31st gives the 1st of the next month. Any other option dates
            ' the opening balances on the period's first day.
            Return If(BalanceOptions.SelectedIndex = 0, mdenngay.AddDays(1), mtungay)
        End Get
    End Property

    Private Sub ShowBalances(ByVal t As DataTable)
        dt_Matk = t
        Grid.DataSource = t
        AccGridColumns(DataGridView, {"Ma_dtpn|Mã đối tượng|0", "Ten_dtpn|Tên đối tượng|0", "Du_no|Dư nợ|0", "Du_co|Dư có|0"})
        InfoLabel.Text = t.Rows.Count & " đối tượng, số dư ngày " & AccDateText(BalanceDate)
    End Sub

    ''' <summary>Each partner's balance on the account (with its sub-accounts) from the vouchers, at the start or the end of the period.</summary>
    Private Sub ProcessBalanceButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Not Choice() Then Return
        ' The list a is handed to both condition builders and then to AccBalances, so the
        ' parameters the conditions use travel with the query.
        Dim a As New List(Of Object), w = AccCondition("s.Tk", msql, "", False, True, a) & AccPartnerCondition(a, "", AccValue(PartnerCodeLookup), "", "", "")
        ' sfx picks the closing (_cuoi) or opening (_dau) columns, which matches the day
        ' BalanceDate gives for the same option.
        Dim b = AccBalances(mtungay, mdenngay, "s.Ma_dtpn", "d.Ten_dtpn", " LEFT JOIN dmdtpn d ON d.Ma_dtpn = s.Ma_dtpn", w, a, False), t As New DataTable, sfx = If(BalanceOptions.SelectedIndex = 0, "_cuoi", "_dau")
        t.Columns.Add("Ma_dtpn") : t.Columns.Add("Ten_dtpn") : t.Columns.Add("Du_no", GetType(Decimal)) : t.Columns.Add("Du_co", GetType(Decimal))
        For Each r As DataRow In b.Rows
            ' Result rows with no partner code are left out of the grid.
            If Not IsDBNull(r("Ma")) Then t.Rows.Add(r("Ma"), r("Ten"), r("Dn" & sfx), r("Dc" & sfx))
        Next
        ShowBalances(t)
    End Sub

    ''' <summary>Writes the balances shown as the account's partner balances of that day (So_du_dtpn), in place of those written before.</summary>
    Private Sub ImportButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        If dt_Matk Is Nothing OrElse Not Choice() Then Return
        ' This runs the delete handler, which calls Choice again, so stored rows for the same day
        ' and account are replaced rather than added to. The delete and the inserts are separate
        ' commands, so a failing insert leaves the earlier ones written and the old rows already
        ' gone.
        DeleteOldButton_Click(sender, e)
        For Each r As DataRow In dt_Matk.Rows
            ' The day and account are read from the controls at the moment of writing, not from
            ' when the grid was filled.
            AccExec("INSERT INTO So_du_dtpn (Ngay, Tk, Ma_dtpn, Du_no, Du_co) VALUES (@p0, @p1, @p2, @p3, @p4)", BalanceDate, msql, r("Ma_dtpn"), r("Du_no"), r("Du_co"))
        Next
        InfoLabel.Text = "Đã ghi " & dt_Matk.Rows.Count & " số dư ngày " & AccDateText(BalanceDate)
    End Sub

    Private Sub DeleteOldButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Choice() Then AccExec("DELETE FROM So_du_dtpn WHERE Ngay = @p0 AND Tk = @p1", BalanceDate, msql)
    End Sub

    Private Sub LoadGridButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Not Choice() Then Return
        ShowBalances(AccQuery("SELECT s.Ma_dtpn, d.Ten_dtpn, s.Du_no, s.Du_co FROM So_du_dtpn s LEFT JOIN dmdtpn d ON d.Ma_dtpn = s.Ma_dtpn WHERE s.Ngay = @p0 AND s.Tk = @p1 ORDER BY s.Ma_dtpn", {BalanceDate, msql}))
    End Sub
End Class
