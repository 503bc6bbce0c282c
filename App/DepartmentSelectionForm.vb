Partial Public Class DepartmentSelectionForm
    Private FULLPATH As String

    Public Sub New()
        InitializeComponent()
        ' These are wired after InitializeComponent, because SourceGridView is Nothing until it
        ' runs.
        AddHandler SourceGridView.DoubleClick, AddressOf SourceGridView_DoubleClick
        AddHandler SourceGridView.KeyDown, AddressOf SourceGridView_KeyDown
        AddHandler CloseButton.Click, AddressOf CloseButton_Click
        AddHandler CmdOK.Click, AddressOf CmdOK_Click
    End Sub


    Private Sub DepartmentSelectionForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The month and year lists are built and the seasonal (TV) type is chosen; the grid's rows
        ' come from AccQuery with no arguments, and each must carry the Ma_tt column that the
        ' print handlers read.
        PayrollInit(MonthCombo, YearCombo, PayrollTypeCombo, "TV")
        SourceGrid.DataSource = AccQuery(SqlMarketing, {})
    End Sub

    Private Sub SelectAllCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllCheck.CheckedChanged
        ' Checking selects every grid row and unchecking clears them, so OK then prints either all
        ' departments or refuses for none.
        If SelectAllCheck.Checked Then SourceGridView.SelectAll() Else SourceGridView.ClearSelection()
    End Sub

    ''' <summary>The month's payroll of the departments selected, to Excel; none selected is refused.</summary>
    Private Sub CmdOK_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' One Ma_tt code is taken from each selected row handle.
        Dim codes = SourceGridView.GetSelectedRows().Select(Function(h) CStr(SourceGridView.GetRowCellValue(h, "Ma_tt"))).ToList()
        If codes.Count = 0 Then
            MsgBox("Chưa chọn bộ phận.", MsgBoxStyle.Exclamation)
            Return
        End If
        ' The same combo is passed as both from and to month, so PayrollPrint's order check always
        ' passes and exactly one month is printed.
        PayrollPrint(PayrollTypeCombo, YearCombo, MonthCombo, MonthCombo, codes)
    End Sub

    ''' <summary>A double click prints the payroll of the department under it alone.</summary>
    Private Sub SourceGridView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
        ' A negative handle is not a data row, so nothing is printed.
        If SourceGridView.FocusedRowHandle < 0 Then Return
        SourceGridView.ClearSelection()
        PayrollPrint(PayrollTypeCombo, YearCombo, MonthCombo, MonthCombo, {CStr(SourceGridView.GetFocusedRowCellValue("Ma_tt"))})
    End Sub

    Private Sub SourceGridView_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Enter acts like OK and prints the selected departments.
        If e.KeyCode = Keys.Enter Then CmdOK.PerformClick()
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
