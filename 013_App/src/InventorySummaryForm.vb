Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Public NotInheritable Class InventorySummaryForm
    Dim mKyhieu As String
    Dim mm As String
    Dim myear As String
    Dim sSQL As String
    Dim mgiatrihancuoi As String
    Dim mtungay As Date
    Dim mdenngay As Date
    Dim mthangtungay As Integer
    Dim mthangdenngay As Integer
    Dim mquytungay As Integer
    Dim mquydenngay As Integer
    Private cnLayThangQuy As SqlConnection

#Region "Constructor Methods"

    ''' <summary>
    ''' Designer controls stay Nothing until InitializeComponent runs, so code touching them must
    ''' follow this call.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

End Class
