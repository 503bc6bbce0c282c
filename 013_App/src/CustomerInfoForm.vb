Imports System.Data.SqlClient

Public NotInheritable Class CustomerInfoForm

    ''' <summary>
    ''' Cn and Cm stay Nothing until assigned, so check before use.
    ''' </summary>
    Dim Cn As SqlConnection
    Dim Cm As SqlCommand

    Public Sub New()
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
