' Prints the lines of one chosen voucher kind within a date period, optionally limited to a range
' of voucher numbers. On load the kind lookup is filled from dmct and the month combo is set to
' the month of G.Von_bang_ngay, whose change handler fills the from and to dates. The print button
' checks the kind, period and number range, fetches the rows through DebtVouchers and hands the
' table to AccReport. The private fields hold the values of the most recent print.
Imports System.Data.SqlClient
Public NotInheritable Class LedgerPrintForm

#Region "Khai bao bien"
    Dim cnm_db As SqlConnection
    Dim cmm_db As New SqlCommand
    Private ngay1 As Date
    Private ngay2 As Date
    Private dsoatdau As Double
    Private dsocuoi As Double
    Private strMa_ct As String
    Private _type As String
#End Region

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        AddHandler Me.FormClosed, AddressOf Form_FormClosed
        AddHandler Me.Load, AddressOf Form_Load
        AddHandler Me.ToDateEdit.KeyDown, AddressOf ToDateEdit_KeyDown
        AddHandler Me.MonthCombo.KeyDown, AddressOf MonthCombo_KeyDown
        AddHandler Me.MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
        AddHandler Me.FromDateEdit.KeyDown, AddressOf FromDateEdit_KeyDown
        AddHandler Me.ExitButton.Click, AddressOf ExitButton_Click
        AddHandler Me.PrintButton.Click, AddressOf PrintButton_Click
        AddHandler Me.PrintProgress.Enter, AddressOf PrintProgress_Enter
        AddHandler Me.ToNumberEdit.KeyDown, AddressOf ToNumberEdit_KeyDown
        AddHandler Me.FromNumberEdit.KeyDown, AddressOf FromNumberEdit_KeyDown
    End Sub

    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(CategoryLookup, "SELECT ma_ct, ten_ct FROM dmct ORDER BY ma_ct")
        ' Months 1..12 map to indexes 0..11, so March gives index 2; when this changes the index,
        ' SelectedIndexChanged runs AccSetMonth and the date editors follow.
        MonthCombo.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        ' cmm_db is created by its field initializer, so it exists to be disposed even if no print
        ' was done.
        cmm_db.Dispose()
    End Sub

    Private Sub MonthCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthCombo, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub ToDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub MonthCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub FromDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ToNumberEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub FromNumberEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub PrintProgress_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Focus landing on the progress control is passed straight on to the print button.
        PrintButton.Select()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Print: the lines of the kind's vouchers in the period, numbers from..to (empty: no bound), in the order of their numbers.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        strMa_ct = AccValue(CategoryLookup)
        If strMa_ct = "" Then MsgBox("Chưa chọn loại chứng từ.", MsgBoxStyle.Exclamation) : Return
        ' If BookPeriod does not accept the period, nothing is printed.
        If Not BookPeriod(FromDateEdit, ToDateEdit, Nothing, ngay1, ngay2, Nothing) Then Return
        ' Val gives 0 for empty or non-numeric text, which stands for no bound; "12abc" gives 12.
        dsoatdau = Val(FromNumberEdit.Text) : dsocuoi = Val(ToNumberEdit.Text)
        ' Order is checked only when an upper bound is given: from 5 to 0 passes, from 5 to 3 is
        ' refused.
        If dsocuoi > 0 AndAlso dsoatdau > dsocuoi Then MsgBox("Số đầu lớn hơn số cuối.", MsgBoxStyle.Exclamation) : Return
        Dim a As New List(Of Object)
        ' The kind code goes into the filter through AccArg together with the list a, which
        ' DebtVouchers receives alongside the number bounds; rows come ordered by number, then
        ' date.
        Dim t = DebtVouchers(ngay1, ngay2, " AND c.ma_ct = " & AccArg(a, strMa_ct), a, dsoatdau, dsocuoi, "c.so_ct, c.ngay_ct")
        PrintProgress.Position = PrintProgress.Properties.Maximum
        ' Each column is given as "field|heading|width"; the subtitle adds the kind code after the
        ' period.
        AccReport("SỔ THEO SỐ CHỨNG TỪ", AccPeriod(ngay1, ngay2, Today, " - " & strMa_ct), t, "so_ct|Số CT|80", "ngay_ct|Ngày|70", "dien_giai|Diễn giải|200", "tk_no|TK nợ|50", "tk_co|TK có|50", "Ma_dtpn|Đối tượng|70", "so_tien|Số tiền|100")
    End Sub
End Class
