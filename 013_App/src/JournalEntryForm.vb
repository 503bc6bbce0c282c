Imports System.Data.SqlClient
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinListView
Partial Public NotInheritable Class JournalEntryForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first; every control field stays Nothing until then.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    Dim cnnIns As SqlConnection

End Class
