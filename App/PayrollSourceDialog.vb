' Lets the user pick a payroll type, month, year and departments, then sends that single month's
' payroll to Excel. The Load handler fills the choices, with the date fields set from
' G.Von_bang_ngay. OK, double-click and Enter all go through Print, which reads the current type,
' month and year. Print passes them to PayrollRows and hands the resulting table to PayrollExport.
Partial Public Class PayrollSourceDialog
    Private m_strMaCty As String

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached after InitializeComponent, because the controls exist only from
        ' then on.
        AddHandler SourceGridView.DoubleClick, AddressOf SourceGridView_DoubleClick
        AddHandler SourceGridView.KeyDown, AddressOf SourceGridView_KeyDown
        AddHandler CloseButton.Click, AddressOf CloseButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
    End Sub

    ''' <summary>The payroll types, the working month and year, the departments (dmbp).</summary>
    Private Sub PayrollSourceDialog_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim types As New DataTable
        types.Columns.Add("Ma") : types.Columns.Add("Ten")
        types.Rows.Add("TV", "Lương thời vụ") : types.Rows.Add("VP", "Lương văn phòng")
        PayrollTypeLookup.Properties.DataSource = types
        PayrollTypeLookup.EditValue = "VP"
        ' The index is the month minus one, so June gives index 5; this assumes the combo lists
        ' months 1 to 12 in order.
        MonthCombo.SelectedIndex = G.Von_bang_ngay.Month - 1
        YearEdit.Text = CStr(G.Von_bang_ngay.Year)
        SourceGrid.DataSource = AccQuery(SqlMarketing, {})
    End Sub

    ''' <summary>
    ''' The month's payroll of the type, of every department (Opt_Chon_TatCa_BP) or of those selected, to
    ''' Excel; none selected is refused.
    ''' </summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Each selected row handle is mapped to that row's Ma_tt code.
        Dim codes = SourceGridView.GetSelectedRows().Select(Function(h) CStr(SourceGridView.GetRowCellValue(h, "Ma_tt"))).ToList()
        If Not Opt_Chon_TatCa_BP.Checked AndAlso codes.Count = 0 Then
            MsgBox("Chưa chọn bộ phận.", MsgBoxStyle.Exclamation)
            Return
        End If
        ' Passing Nothing makes PayrollRows add no department filter, so every department is
        ' exported.
        Print(If(Opt_Chon_TatCa_BP.Checked, Nothing, codes))
    End Sub

    Private Sub Print(ByVal departments As IEnumerable(Of String))
        Dim thang = CInt(MonthCombo.SelectedItem)
        ' The month is used as both the from and to month. Val turns non-numeric year text into 0,
        ' which yields an empty table and the no-data message.
        PayrollExport(PayrollRows(PayrollTypeLookup.EditValue, CInt(Val(YearEdit.Text)), thang, thang, departments))
    End Sub

    ''' <summary>A double click prints the payroll of the department under it alone.</summary>
    Private Sub SourceGridView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
        ' A negative handle is not a data row, so there is no department to print.
        If SourceGridView.FocusedRowHandle < 0 Then Return
        Print({CStr(SourceGridView.GetFocusedRowCellValue("Ma_tt"))})
    End Sub

    Private Sub SourceGridView_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Enter goes through OkButton, so the same empty-selection check applies.
        If e.KeyCode = Keys.Enter Then OkButton.PerformClick()
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
