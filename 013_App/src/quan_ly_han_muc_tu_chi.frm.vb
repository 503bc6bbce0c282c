Imports System
Imports System.Data.SqlClient
Imports DevExpress
Imports DevExpress.XtraEditors
Imports Microsoft.Office.Interop

Public Class VoucherPrintForm
    Dim Cnn As SqlConnection
    ''' <summary>
    ''' Created along with the form, unlike Cnn, which stays Nothing until assigned.
    ''' </summary>
    Dim cmd As New SqlCommand
    Dim Ngay_Ky_Bao_Cao As String
    Dim From_Date As String
    Dim To_Date As String
    Dim m_Thang As String
    Dim M_Ma_Phong_Ban As String
    Dim m_Ma_Ket_Qua As String
    Dim m_Ma_Tai_Khoan As String
    Dim m_Ma_Lctg As String
    Dim m_Group_ID As String
End Class
