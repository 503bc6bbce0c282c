Imports System.Data.SqlClient

''' <summary>
''' Joined with the designer declaration, so this class inherits XtraForm and cannot be inherited.
''' </summary>
Public Class LotStockPrintForm
    Dim cnn As SqlConnection
    Dim cmd As SqlCommand
    ''' <summary>
    ''' Until assigned, these fields hold Nothing, zero, False or Date.MinValue.
    ''' </summary>
    Dim ScanTime, FronTime, ToiTime As Date
    Dim Mh_tu_ngay, Mh_den_ngay, Mh_Thang As String
    Dim Mh_KieuIn, Mh_AdvanceMadm, Mh_CoInHangLoat, Mh_Matk, Mh_Matk_Me, Mh_MaLoaiTien, Mh_DoanhthuNoVat As String
    Dim Mh_Madm_To1Report, Mh_dsMadm, Mh_Tieu_De, Mh_dsMakho, Mh_dsMalo, Mh_MatkF12, mh_TieuDeInF12, m_MatkF12ChiTiet, Mh_ma_dvcs, Mh_Use_Tata As String
    Dim Mh_dsMadmIn, Mh_dsMaHdIn As String
    Dim ViewVi_Tri_Chung As Point
    Dim VIndexHang, VMacheckDmkhoF12, VMacheckDmvtF12, VLoaiTien As Integer
    Dim VCoInHanDung, VCoXuLyDiengiaiBTenkh As Boolean
    Dim VKieuIn As System.Windows.Forms.DialogResult

End Class
