' A form that shows the general journal for a date range, optionally limited to a range of voucher
' numbers. Picking a month fills the from and to dates, Enter moves focus as Tab would, and Prg
' passes focus on as soon as it receives it. The show handler checks the dates and builds a
' voucher-number filter together with its argument list. It loads the journal through BookJournal
' and either shows it line by line or groups it by day and account pair before calling BookShow.
Imports System
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Public NotInheritable Class Tonghop_ngay
#Region "Khai bao bien"

    Private Sql_0 As SqlConnection
    Dim CMD As New SqlCommand
    Dim SQL As String
    Dim Sql_SoCT1 As String
    Dim Sql_SoCT2 As String
    Dim Sql_SoCT As String
    Dim Ma_TK_No As String
    Dim Ma_TK_TW As String
    Dim Ma_TK_Co As String

    Dim NgayNX_TU As Date
    Dim ngayNX_DEN As Date

    Dim xlapp As Excel.Application
    Dim Giatri1 As Double
    Dim Debit As Double
#End Region

    ''' <summary>
    ''' Handlers are wired after InitializeComponent, because the controls they attach to must exist
    ''' first.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf Tonghop_ngay_Load
        AddHandler Me.FormClosed, AddressOf Tonghop_ngay_FormClosed
        AddHandler txt_den_ngay.KeyDown, AddressOf txt_den_ngay_KeyDown
        AddHandler txt_thang.SelectedIndexChanged, AddressOf txt_thang_SelectedIndexChanged
        AddHandler txt_thang.KeyDown, AddressOf txt_thang_KeyDown
        AddHandler txt_tu_ngay.KeyDown, AddressOf txt_tu_ngay_KeyDown
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler Cmd_In.Click, AddressOf Cmd_In_Click
        AddHandler Prg.Enter, AddressOf Prg_Enter
        AddHandler Txt_DenSo.KeyDown, AddressOf Txt_DenSo_KeyDown
    End Sub


    Private Sub Tonghop_ngay_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Setting the index raises txt_thang_SelectedIndexChanged, which fills both dates on load.
        txt_thang.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    Private Sub Tonghop_ngay_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If Sql_0 IsNot Nothing Then Sql_0.Dispose()
    End Sub

    ''' <summary>A month of the working year gives its first and last day.</summary>
    Private Sub txt_thang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        If txt_thang.SelectedIndex < 0 Then Exit Sub
        txt_tu_ngay.EditValue = Dau_thang(txt_thang.SelectedIndex + 1)
        txt_den_ngay.EditValue = Cuoi_thang(txt_thang.SelectedIndex + 1)
    End Sub

    Private Sub txt_thang_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub txt_tu_ngay_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub txt_den_ngay_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub Txt_DenSo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>
    ''' Every time Prg gets focus, a Tab is sent, so focus skips past it.
    ''' </summary>
    Private Sub Prg_Enter(ByVal sender As Object, ByVal e As EventArgs)
        SendKeys.Send("{TAB}")
    End Sub

    Private Sub Cmd_Thoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>Shows the period's journal (between the voucher numbers typed): totalled per day and account pair, or line by line; a date that is not one, or a period that ends before it starts, is refused.</summary>
    Private Sub Cmd_In_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Thanks to short-circuiting, CDate only sees text that IsDate has already accepted.
        If Not (IsDate(txt_tu_ngay.Text) AndAlso IsDate(txt_den_ngay.Text)) OrElse CDate(txt_tu_ngay.Text) > CDate(txt_den_ngay.Text) Then
            MessageBox.Show("Ngày không hợp lệ, xin nhập lại.", "Tổng hợp theo ngày", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        NgayNX_TU = CDate(txt_tu_ngay.Text) : ngayNX_DEN = CDate(txt_den_ngay.Text)
        ' Trimmed blanks leave that side of the range open.
        Sql_SoCT1 = Txt_TuSo.Text.Trim() : Sql_SoCT2 = Txt_DenSo.Text.Trim()
        Dim a As New List(Of Object)
        ' AccArg takes the list a and each bound, and its returned text goes into the filter. The
        ' same list a then goes to BookJournal, so the filter and the list must come from one
        ' build. If both boxes are blank, the filter is empty.
        Sql_SoCT = If(Sql_SoCT1 = "", "", " AND s.so_ct >= " & AccArg(a, Sql_SoCT1)) & If(Sql_SoCT2 = "", "", " AND s.so_ct <= " & AccArg(a, Sql_SoCT2))
        Dim t = BookJournal(NgayNX_TU, ngayNX_DEN, Sql_SoCT, a, False), cols = BookColumns(JournalColumns, 0)
        ' Index 0 gives the summary. Any other index leaves t with one row per journal line and
        ' the full column set.
        If OptChonIn.SelectedIndex = 0 Then
            ' One row per day and debit/credit pair (the total row is a group of its own).
            Dim g = t.Clone()
            ' The key joins the day, debit account and credit account with "|". For example, three
            ' rows on the same day for the same account pair fall into one group.
            For Each p In t.Rows.Cast(Of DataRow)().GroupBy(Function(r) String.Join("|", r("ngay_ct"), r("tk_no"), r("tk_co")))
                ' Clone copied only the structure, so each group adds one row. Rows.Add returns
                ' that row, so its amount is replaced by the group sum. For example, amounts 100,
                ' 250 and 50 give 400, and the other columns come from the group's first row.
                g.Rows.Add(p.First().ItemArray)("so_tien") = p.Sum(Function(r) CDec(r("so_tien")))
            Next
            ' Only the key columns and the summed amount are shown, because the other columns hold
            ' values from just one row of each group.
            t = g : cols = BookColumns(JournalColumns, 0, "ngay_ct", "tk_no", "tk_co", "so_tien")
        End If
        ' The report title's period comes from AccPeriod, called with the range and today's date.
        BookShow("SỔ NHẬT KÝ TỔNG HỢP THEO NGÀY", AccPeriod(NgayNX_TU, ngayNX_DEN, Today), t, cols, False)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
