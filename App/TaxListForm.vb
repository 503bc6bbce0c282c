' Lets the user choose a period and one of two invoice lists, then prints that list as a report or
' writes it to an Excel workbook. On load, the period editors are set up and the first list is
' selected. Changing the month rewrites the From and To dates. Both output buttons call Rows,
' which checks the period and fetches the invoices, and they do nothing when Rows returns Nothing.
Imports ADODB

Partial Public Class TaxListForm

    Private dbConnection As Connection

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosed, AddressOf TaxListForm_FormClosed
        AddHandler Me.KeyDown, AddressOf TaxListForm_KeyDown
        AddHandler Me.Load, AddressOf TaxListForm_Load
    End Sub

    Private Sub TaxListForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        SbInitPeriod(MonthComboEditor, FromDateEditor, ToDateEditor, PrintDateEditor)
        ListComboBox.SelectedIndex = 0
        PersonNameBox.Text = giaidieu.Ten_Nhan_Vien
    End Sub

    Private Sub TaxListForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        ' For an ADODB connection, a State of 0 means closed, so Close is called only on a
        ' connection that exists and is still open.
        If dbConnection IsNot Nothing AndAlso dbConnection.State <> 0 Then dbConnection.Close()
    End Sub

    Private Sub TaxListForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    Private Sub MonthComboEditor_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthComboEditor.SelectionChanged
        ' SelectedIndex is zero-based, so index 0 becomes month 1 and index 11 becomes month 12.
        RevSetMonth(MonthComboEditor.SelectedIndex + 1, FromDateEditor, ToDateEditor)
    End Sub

    ''' <summary>The list chosen (sales or purchase invoices with their VAT) for the period, or Nothing when the period is refused.</summary>
    Private Function Rows() As DataTable
        Dim d1, d2 As Date
        ' SbPeriod fills d1 and d2 from the editors and returns False when the period is refused,
        ' so nothing is fetched.
        If Not SbPeriod(FromDateEditor, ToDateEditor, d1, d2) Then Return Nothing
        TaskProgressBar.Value = TaskProgressBar.Maximum
        ' Index 1 passes True and any other index passes False, so only the second list entry
        ' changes the query.
        Return TaxInvoices(d1, d2, ListComboBox.SelectedIndex = 1)
    End Function

    ''' <summary>Prints the list with the tax office and the person who makes it.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintButton.Click
        Dim t = Rows()
        If t Is Nothing Then Return
        AccReport("BẢNG KÊ " & ListComboBox.Text.ToUpper(), AccPeriod(FromDateEditor.Value, ToDateEditor.Value, PrintDateEditor.Value, "   Gửi: " & TaxOfficeNameBox.Text & " " & TaxOfficeAddressBox.Text & "   Người lập: " & PersonNameBox.Text & " " & PhoneBox.Text), t, TaxColumns)
    End Sub

    ''' <summary>The same list into an Excel workbook.</summary>
    Private Sub ListButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListButton.Click
        Dim t = Rows(), xl As Microsoft.Office.Interop.Excel.Application = Nothing
        ' Index 1 names the workbook bang_ke_mua_vao and any other index names it bang_ke_ban_ra.
        If t IsNot Nothing Then AccExcel(xl, t, If(ListComboBox.SelectedIndex = 1, "bang_ke_mua_vao", "bang_ke_ban_ra"))
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

End Class
