Imports System.Data.SqlClient

''' <summary>
''' Designer-built form. Its controls exist only after InitializeComponent runs.
''' </summary>
Public NotInheritable Class MonthRangeExportForm

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
