Public NotInheritable Class AllocationForm2
    Dim SQLDB As SqlClient.SqlCommand
    Dim SQLDT As SqlClient.SqlConnection
    Dim Adapter As SqlClient.SqlDataAdapter
    Dim Tables As DataTable
    Dim Flag As Boolean
    Dim StrValue1 As String
    Dim StrValue2 As String
    Dim StrValue3 As String
    Dim StrValue4 As String
    Dim StrValue5 As String
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent, because the WithEvents controls
        ' are Nothing until it runs.
        AddHandler ProgressBar.EditValueChanged, AddressOf ProgressBar_EditValueChanged
        AddHandler BtnExit.Click, AddressOf CmdThoat_Click
        AddHandler BtnProcess.Click, AddressOf Cmd_Xuly_Click
    End Sub
End Class
