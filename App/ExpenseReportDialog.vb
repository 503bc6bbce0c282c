Imports System
Imports ADODB
Imports System.Data.SqlClient

Public NotInheritable Class ExpenseReportDialog

#Region " Khai Bao Bien "
    Dim strSQL As String
    Dim c_dt, vT1, vT2, vT3 As String
    Dim c_SGThang As String

    Dim dt_table As DataTable

    Dim CnnMaster As SqlClient.SqlConnection
    Dim Cmm As New SqlClient.SqlCommand

#End Region

    ''' <summary>
    ''' InitializeComponent must run first; until then every designer control is Nothing.
    ''' </summary>
    Sub New()

        ' Bu?c g?i này là c?n thi?t cho Windows Form Designer.
        InitializeComponent()
        ' Thêm b?t k? mã kh?i t?o nào sau l?i g?i InitializeComponent().

    End Sub

    Private Sub ExpenseReportDialog_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        AccFill(ExpenseLookUp, "SELECT Tk, Ten_tk FROM dmtk WHERE Tk LIKE '62%' ORDER BY Tk")
        MonthComboBox.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    ''' <summary>A month gives the period and the stage (yyyyMM).</summary>
    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthComboBox.SelectedIndexChanged
        AccSetMonth(MonthComboBox, FromDateTextBox, ToDateTextBox)
        c_SGThang = G.Von_bang_ngay.Year & (MonthComboBox.SelectedIndex + 1).ToString("00") : StageTextBox.Text = c_SGThang
    End Sub

    ''' <summary>The cost report: each costing object's costs of the period by element, of the cost account chosen (else of 621, 622 and 627).</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        Dim d1, d2, printed As Date, a As New List(Of Object)
        If Not BookPeriod(FromDateTextBox, ToDateTextBox, Nothing, d1, d2, printed) Then Return
        vT1 = AccValue(ExpenseLookUp)
        dt_table = CostElements(d1, d2, "c.ma_dtgt", "g.Ten_dtgt", If(vT1 = "", "", " AND c.tk_no LIKE " & AccArg(a, vT1 & "%")), a)
        StatusLabel.Text = dt_table.Rows.Count - 1 & " đối tượng"
        BookShow("BÁO CÁO CHI PHÍ SẢN XUẤT", AccPeriod(d1, d2, printed, " - Giai đoạn " & StageTextBox.Text & If(vT1 = "", "", " - TK " & vT1)), dt_table, ElementColumns, False)
        ProgressBar.Position = ProgressBar.Properties.Maximum
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

End Class
