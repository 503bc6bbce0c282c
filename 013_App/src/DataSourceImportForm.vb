Public NotInheritable Class DataSourceImportForm

#Region "Khai b√°o v√† khoi t·∫°o form"
    Private xXetdk As SqlClient.SqlConnection
    Private Cmd As SqlClient.SqlCommand
    Private s_dstk, sNgay, Stu_Ngay, sDenNgay As String
    Private sTen_Ngay, sTen_Thang, sTen_Quy, sTen_Nam, sTu_Thang, sDen_Thang, sTu_Quy, sDen_quy, Stu_Nam, sDen_Nam, sNgayBD_sau, sNgayKT_Sau, sTu_Ngay2, sDen_Ngay, sChuoi1, sChuoi2, sChuoi3 As String

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
        ' Tao_form runs both when the form loads and again when it closes, so whatever it sets up
        ' is repeated on closing.
        AddHandler MyBase.FormClosed, AddressOf Tao_form
        AddHandler MyBase.Load, AddressOf Tao_form
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler CmdXuLy.Click, AddressOf CmdXuLy_Click
        AddHandler CloseButton.Click, AddressOf CloseButton_Click
    End Sub
#End Region

End Class
