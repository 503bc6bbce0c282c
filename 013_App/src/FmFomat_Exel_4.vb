Partial Public Class FmFomat_Exel_4
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Private, Nothing until assigned; the form's Dispose releases only its components, not this
    ''' connection.
    ''' </summary>
    Dim cnn As ADODB.Connection
End Class
