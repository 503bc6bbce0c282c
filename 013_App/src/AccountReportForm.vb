''' <summary>
''' Merges with the designer's Partial class, which supplies the XtraForm base.
''' </summary>
Public NotInheritable Class AccountReportForm

End Class
