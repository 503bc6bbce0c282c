' Exports revenue for a chosen period and account to Excel, either line by line or grouped per
' voucher. Load fills the months 1 to 12 and picks the month of G.Von_bang_ngay. It also defaults
' the account to 511 with DetailCheckBox checked. Month changes go through RevSetMonth into the
' date editors. OkButton_Click reads those editors, fetches the table through RevLines or RevGroup
' and hands it to RevExcel.
#Region "Imports"
Imports System.Data.SqlClient
#End Region

Public NotInheritable Class DetailedExportForm

#Region "Khai bao bien"
    Dim SQL As String
    Dim sDate As String
    Dim Edate As String
    Dim StartDate As Date
    Dim EndDate As Date
    Dim ArisingTotal As Integer
    Dim ArisingPartial As Integer
    Dim LstGhiCo As Integer
    Dim LstGhiNo As Integer
    Dim IntMaxCB As Integer
    Dim Conn As SqlConnection
    Dim Cnar As SqlCommand = New SqlCommand
    Dim Adapter As SqlDataAdapter
    Dim ResultTable As DataTable
#End Region

#Region "Mo form"
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        AddHandler Me.FormClosed, AddressOf DetailedExportForm_FormClosed
        AddHandler Me.KeyDown, AddressOf DetailedExportForm_KeyDown
        AddHandler Me.Load, AddressOf DetailedExportForm_Load
        AddHandler MonthEditor.SelectionChanged, AddressOf MonthEditor_SelectionChanged
        AddHandler ProgressBar.Click, AddressOf ProgressBar_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub
#End Region


    Private Sub DetailedExportForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        MonthEditor.Items.AddRange(Enumerable.Range(1, 12).Cast(Of Object)().ToArray())
        MonthEditor.SelectedIndex = G.Von_bang_ngay.Month - 1
        AccountNumberEdit.Text = "511" : DetailCheckBox.Checked = True
    End Sub

    Private Sub DetailedExportForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If Conn IsNot Nothing Then Conn.Dispose()
    End Sub

    Private Sub DetailedExportForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    Private Sub MonthEditor_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        RevSetMonth(MonthEditor.SelectedIndex + 1, StartDateEditor, EndDateEditor)
    End Sub

    Private Sub ProgressBar_Click(ByVal sender As Object, ByVal e As EventArgs)
        OkButton.Focus()
    End Sub

    ''' <summary>The revenue of the period to Excel: line by line, or one row per voucher; without the lines of no amount when asked.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The dates are copied into fields once, so the query and the report title use the same
        ' period.
        StartDate = StartDateEditor.Value : EndDate = EndDateEditor.Value
        ' With ClearCheckBox checked, w carries a condition on s.so_tien that leaves out rows of
        ' zero amount; otherwise it is empty.
        Dim a As New List(Of Object), w = If(ClearCheckBox.Checked, " AND s.so_tien <> 0", "")
        ' DetailCheckBox picks the shape. When checked, RevLines gives one row per line; otherwise
        ' RevGroup is keyed on s.so_ct with k.ten_kh as the name, giving one row per voucher
        ' number.
        ResultTable = If(DetailCheckBox.Checked, RevLines(StartDate, EndDate, AccountNumberEdit.Text, w, a), RevGroup(StartDate, EndDate, AccountNumberEdit.Text, "s.so_ct", "k.ten_kh", w, a))
        RevExcel(Nothing, ResultTable, "doanh_thu_chi_tiet", "DOANH THU CHI TIẾT TỪ " & AccDateText(StartDate) & " ĐẾN " & AccDateText(EndDate))
        ProgressBar.Value = ProgressBar.Maximum
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
