Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Public NotInheritable Class AllocationForm3
    Dim sCommand As SqlCommand
    Dim sConnect As SqlConnection
    Dim sDataAdapter As SqlDataAdapter
    Dim daTheplo As DataTable
    Dim daCPNV As DataTable
    Dim dmTK As DataTable
    Dim daCongTrinh As DataTable
    Dim myear As String

#Region "Constructor Methods"
    ''' <summary>
    ''' Designer controls exist only after InitializeComponent, so setup using them must follow it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
#End Region

End Class
