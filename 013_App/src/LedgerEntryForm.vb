Imports System.Data.SqlClient

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl

''' <summary>
''' Sealed form; the designer part of this partial class supplies the XtraForm base and the
''' controls.
''' </summary>
Public NotInheritable Class LedgerEntryForm

#Region " SQL Connect & Declar "
    Dim Myconn As SqlConnection
    Dim DaMar As SqlDataAdapter

    Dim DtMar As DataTable

    Dim VitriMar As Integer
    Dim ContMar As Integer
    Dim TachNgay As String
    Dim DateKT As String
    Dim MaNSD As String
    Dim Ma_nv As String
    Dim Dtd_Ma_ctu As String
    ''' <summary>
    ''' These Double amounts start at 0 and NhanUsd at False until assigned.
    ''' </summary>
    Dim Num_Usd_Value As Double
    Dim Num_Vnd_Value As Double
    Dim Num_Usd_No As Double
    Dim Num_Usd_Co As Double
    Dim NhanUsd As Boolean
#End Region

End Class
