Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient

Public NotInheritable Class DatabaseLoginForm
    ''' <summary>
    ''' Both flags start False, since isLoaded also takes the default Boolean value.
    ''' </summary>
    Dim isLoaded As Boolean, KetnoiCSDLmacdinh As Boolean = False
    Dim da As System.Data.DataTable

End Class
