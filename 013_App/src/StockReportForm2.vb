Partial Public Class StockReportForm2
    Dim Cnn As SqlClient.SqlConnection
    Dim Cmd As SqlClient.SqlCommand
    Dim SQL As String
    Dim sTs As String
    Dim sTenTS As String
    Dim sLoai_Ts As String
    Dim sLoai_Rpt As String
    Dim sTaiKhoan As String
    Dim dLastUpdate As DateTime
    Dim dLast_DauKy As DateTime
    Dim dTo_date As DateTime
    Dim dTu_Ngay As String
    Dim dDen_Ngay As String
    Dim sUserId As String
    Dim sCheck_Cot As String
    Dim sdsMaKho As String
    Dim sdsMaNhom As String
    Dim sdsMaTaiKhoan As String
    Dim sdsAll As String
    Dim sdsAllKho As String
    Dim sdsAllTaiKhoan As String
    Dim Ma_kho, TenKho, Header2 As String
    Dim Makhos As String
    Dim sThang As String
    Dim sNam As String
    Dim sTuNgay As String
    Dim sDenNgay As String
    Dim sTienTS As String
    Dim sDenSoKyTu As String
    Dim iInSoLuong, iInSubTotal, iIn2DVT, iInTenKho As Integer
    Dim sTuSoKyTu As String
    Dim sKyHieu As String
    Dim MaLoc As String
    Dim sMaTaiKhoan, sTaiKhoan_Rpt As String
    Dim sTK_List, sNHomTK_List As List(Of String)
    Dim iSoThanhPhan As List(Of Integer)
    Dim sCheckListTK, sCheckListKho As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
