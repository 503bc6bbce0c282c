Partial Public NotInheritable Class AccountPrintForm7
    ''' <summary>
    ''' InitializeComponent must run first so the designer controls exist before any handler touches
    ''' them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub
    Dim cnm As SqlClient.SqlConnection
    Dim cmdm As SqlClient.SqlCommand
    Dim strsql As String

    Dim nCommon_Code As String
    Dim nCommon_Value1 As String
    Dim nCommon_Value2 As String
    Dim nCommon_Value3 As String
    Dim nCommon_Code_Key As String

    ''' <summary>
    ''' Until assigned, these hold Date.MinValue, so read them only after the period or date fields
    ''' have been parsed into them.
    ''' </summary>
    Dim ndTu_Ngay_Ct As Date
    Dim ndDen_Ngay_Ct As Date
    Dim ndNgay_In As Date

    Dim ncMa_Kh As String
    Dim ncMa_Kh_ct As String
    Dim ncMa_SP As String
    Dim ncMa_SP_CT As String
    Dim ncMa_DV As String
    Dim ncTen_DV As String
    Dim ncMa_NX As String
    Dim ncTen_NX As String
    Dim ncKho As String
    Dim ncTonKho As String

    Dim ncMaNX As String
    Dim ncKHo_CK As String

    Dim ncMatk As String
    Dim ncMadtpn As String
    Dim ncMa_NQ As String
    Dim ncLoai_Tien As String
    Dim nckieu_in As String

    Dim nsTuKyTu As Integer
    Dim nsDenKyTu As Integer
    Dim nsDen_Kh As Integer
    Dim nsTuSoHd As Integer
    Dim nsDenSoHd As Integer
    Dim nsInCatKyTuNhomHH As Boolean
    Dim nsInSoLuong As Boolean
    Dim nsInTheoNhom As Boolean
    Dim ncNhomMa As String
    Dim ncGiaTri As String
    Dim ncKyhieu As String
    Dim ncMau_in As String
    Dim ncMaTBao As String
    ''' <summary>
    ''' These lists start as Nothing; each must be created with New before any Add or read, or the
    ''' call throws NullReferenceException.
    ''' </summary>
    Dim strNhom As List(Of String)
    Dim StrCotTBao As List(Of String)
    Dim intCotTBao As List(Of Integer)

End Class
