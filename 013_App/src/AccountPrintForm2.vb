#Region "Imports"
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters
#End Region

''' <summary>
''' The XtraForm base and controls come from the designer partial, so both files must keep this
''' namespace and class name.
''' </summary>
Public NotInheritable Class AccountPrintForm2

#Region "Khai bao bien"
    'Ket noi CSDL
    Dim ketnoi As SqlConnection
    Dim cmd As SqlCommand

    ''' <summary>
    ''' These dates start as DateTime.MinValue, never Nothing, until assigned.
    ''' </summary>
    Dim tungay As DateTime
    Dim denngay As DateTime
    Dim ngayin As DateTime

    Dim temp As String
    Dim temp1 As String
    Dim temp2 As String
    Dim temp3 As String
    Dim temp4 As String
    Dim temp5 As String
    Dim Temp6 As String
    Dim temp7 As String


    Dim f7 As Double
    Dim f8 As Double
    Dim f9 As Double
    Dim f10 As Double
    Dim f11 As Double
    Dim f12 As Double

    Dim f13 As Double
    Dim f14 As Double
    Dim f15 As Double
    Dim f16 As Double

#End Region

End Class
