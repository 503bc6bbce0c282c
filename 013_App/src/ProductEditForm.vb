Imports DevExpress.XtraEditors
Partial Public NotInheritable Class ProductEditForm
    Inherits XtraForm
    ''' <summary>
    ''' Both values stay Nothing until set; the setters store any string, Nothing included, without
    ''' checks.
    ''' </summary>
    Private _caption As String
    Private _subtitle As String

    Public Function GetCaption() As String
        Return _caption
    End Function

    Public Sub SetCaption(ByVal value As String)
        _caption = value
    End Sub

    Public Function GetSubtitle() As String
        Return _subtitle
    End Function

    Public Sub SetSubtitle(ByVal value As String)
        _subtitle = value
    End Sub

End Class
