Imports DevExpress.XtraEditors
Imports Infragistics.Win.UltraWinGrid
Imports VBoracleLib
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class FmThietLapIn
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' These Dim fields are Private to the form and stay Nothing until assigned.
    ''' </summary>
    Dim cnThu As SqlConnection
    Dim sSql As String
    Dim cmd As SqlCommand
End Class
