''' <summary>
''' Controls and the XtraForm base are declared in the designer partial.
''' </summary>
Public NotInheritable Class AccountReportForm2
    ''' <summary>
    ''' Designer controls are usable only after InitializeComponent runs.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

End Class
