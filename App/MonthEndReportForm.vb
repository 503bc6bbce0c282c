''' <summary>
''' A window that builds the month-end revenue summary, grouped item by item, for one account. On
''' load it calls FixUnicode and fills the month list, and on close it calls FixUnicode(False).
''' Picking a month sets the from and to date editors through RevSetMonth. Process groups the
''' revenue over those dates and then either exports it to Excel or shows it as a report.
''' </summary>
Public NotInheritable Class MonthEndReportForm

    Inherits System.Windows.Forms.Form

    Dim cnCSDL As SqlClient.SqlConnection
    Dim cmdDatabase As SqlClient.SqlCommand

#Region " BIEN CUC BO"

#End Region

    Public Sub New()
        InitializeComponent()
        AddHandler ProgressBar.Click, AddressOf ProgressBar_Click
        AddHandler MonthComboEditor.TextChanged, AddressOf MonthComboEditor_TextChanged
        AddHandler ButtonProcess.Click, AddressOf ButtonProcess_Click
        AddHandler ButtonExit.Click, AddressOf ButtonExit_Click
    End Sub

    Private Sub MonthEndReportForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FixUnicode(False)
    End Sub

    ''' <summary>
    ''' Handles KeyDown, whatever its name says. Escape closes the form.
    ''' </summary>
    Private Sub MonthEndReportForm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Close()
        End Select
    End Sub

    Private Sub MonthEndReportForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call FixUnicode()
        Call Load_Cbo_Thang(MonthComboEditor)
    End Sub

    Private Sub ProgressBar_Click(ByVal sender As Object, ByVal e As EventArgs)
        ButtonProcess.Focus()
    End Sub

    Private Sub MonthComboEditor_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Val reads leading digits, so "03" gives 3 and text with no leading number gives 0.
        RevSetMonth(CInt(Val(MonthComboEditor.Text)), DateFromEditor, DateToEditor)
    End Sub

    ''' <summary>The month-end summary of the revenue account typed, item by item: as a report, or to Excel.</summary>
    Private Sub ButtonProcess_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The range comes from the date editors, so it follows the month chosen or whatever dates
        ' were typed after it.
        Dim t = RevGroup(DateFromEditor.Value, DateToEditor.Value, TextAccountCode.Text, "s.ma_vt", "v.Ten_vt", "", New List(Of Object))
        Dim title = "TỔNG HỢP DOANH THU CUỐI THÁNG " & DateToEditor.Value.ToString("MM/yyyy")
        ' Index 1 exports to Excel, and any other index shows the report.
        If OptionSetFormat.CheckedIndex = 1 Then
            RevExcel(Nothing, t, "tong_hop_doanh_thu_cuoi_thang", title)
        Else
            BookShow(title, AccPeriod(DateFromEditor.Value, DateToEditor.Value, Today), t, RevColumns("Mặt hàng"), False)
        End If
        ' The count leaves out one row of the grouped table. With 5 rows, it shows 4.
        LabelStatus.Text = "Đã tổng hợp " & (t.Rows.Count - 1) & " mặt hàng"
        ' The bar is filled only once the work is done, and shows no progress along the way.
        ProgressBar.Value = ProgressBar.Maximum
    End Sub

    Private Sub ButtonExit_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
