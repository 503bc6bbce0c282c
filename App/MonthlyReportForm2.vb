Imports ADODB
''' <summary>
''' Lets the user pick a reporting period and print revenue grouped by customer. Load prepares the
''' month selector and date editors, and picking a month resets the from and to dates through
''' AccSetMonth. Print checks the period with BookPeriod, groups revenue by customer code, then
''' hands the table and columns to BookShow. On closing, the form's ADODB connection is closed if
''' open.
''' </summary>
Public NotInheritable Class MonthlyReportForm2
    Private cnnn As ADODB.Connection
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.FormClosed, AddressOf MonthlyReportForm2_FormClosed
        ' Attached after InitializeComponent because the controls are null before it; adding a
        ' Handles clause too would run each handler twice.
        AddHandler Me.KeyDown, AddressOf MonthlyReportForm2_KeyDown
        AddHandler Me.Load, AddressOf MonthlyReportForm2_Load
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
    End Sub

    Private Sub MonthlyReportForm2_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccInitPeriod(MonthComboBox, FromDateEdit, txt_den_ngay, PrintDateEdit)
    End Sub

    Private Sub MonthlyReportForm2_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        ' State 0 is ADODB's closed state, so Close runs only on a connection that exists and is
        ' open.
        If cnnn IsNot Nothing AndAlso cnnn.State <> 0 Then cnnn.Close()
    End Sub

    Private Sub MonthlyReportForm2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Print: the revenue of the period, customer by customer.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim d1, d2, printed As Date
        ' A False result ends the click here, before any query runs.
        If Not BookPeriod(FromDateEdit, txt_den_ngay, PrintDateEdit, d1, d2, printed) Then Return
        ' Rows group by customer code and show the customer name, with empty filter strings and no
        ' parameters.
        Dim t = RevGroup(d1, d2, "", "s.ma_kh", "k.ten_kh", "", New List(Of Object))
        BookShow("DOANH THU THEO KỲ", AccPeriod(d1, d2, printed), t, RevColumns("Khách hàng"), False)
        ProgressBar.Position = ProgressBar.Properties.Maximum
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthComboBox, FromDateEdit, txt_den_ngay)
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Focus landing on the progress bar moves straight to the Print button.
        PrintButton.Focus()
    End Sub
End Class
