Public NotInheritable Class VoucherReportForm
    ''' <summary>
    ''' Both fields start as Nothing because this constructor never creates the connection or
    ''' command.
    ''' </summary>
    Dim cnTemp As SqlClient.SqlConnection
    Dim cm As SqlClient.SqlCommand

    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosed, AddressOf VoucherReportForm_FormClosed
        AddHandler Me.KeyDown, AddressOf VoucherReportForm_KeyDown
        AddHandler Me.Load, AddressOf VoucherReportForm_Load
    End Sub

End Class
