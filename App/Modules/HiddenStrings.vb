''' <summary>
''' The program's hidden constants, strings, fonts and images (CONVENTIONS.md, "Hidden strings").
''' They decode nothing: every member yields what an absent table yields (0, "", Nothing).
''' </summary>
Public NotInheritable Class ConstantLookup
    Public Shared Function GetConstant(ByVal index As Integer) As Integer
        Return 0
    End Function

    Public Shared Function aock(ByVal index As Integer) As Single
        Return 0
    End Function
End Class

Public NotInheritable Class ConstantChecks
    Public Shared Function GetConstant(ByVal index As Integer) As Integer
        Return 0
    End Function
End Class

Public NotInheritable Class FontNameCatalog
    Public Shared Function efs(ByVal index As Integer) As String
        Return ""
    End Function
End Class

Public NotInheritable Class FontFactory
    Public Shared Function anvv(ByVal name As String, ByVal size As Single, ByVal style As Integer) As Font
        Return Nothing
    End Function
End Class

Public NotInheritable Class Marker034
    Public Shared Function algv() As Object
        Return Nothing
    End Function
End Class

Public NotInheritable Class Marker368
    Public Shared Function amgn(ByVal source As Object, ByVal name As String, ByVal culture As Globalization.CultureInfo) As Object
        Return Nothing
    End Function
End Class

Public NotInheritable Class ObjectConverter
    Public Shared Function annb(ByVal value As Object) As Object
        Return Nothing
    End Function
End Class

Public NotInheritable Class ResourceReader
    Public Shared Function GetText(ByVal table As Object, ByVal index As Integer) As String
        Return ""
    End Function

    Public Shared Function MafData(ByVal source As String, ByVal index As Integer) As String
        Return ""
    End Function
End Class

Public NotInheritable Class LocalizedStrings
    Public Shared ReadOnly Property Current As Object
        Get
            Return Nothing
        End Get
    End Property

    Public Shared ReadOnly Property Table As Object
        Get
            Return Nothing
        End Get
    End Property
End Class

Public NotInheritable Class ResourceTextLoader
    Public Shared Function GetString(ByVal table As Object, ByVal index As Integer) As String
        Return ""
    End Function

    ''' <summary>With no table to look the text up in, the caller's own text stays as it is.</summary>
    Public Shared Function FixEngLishLangFontORTime(ByVal table As Object, ByVal text As String) As String
        Return text
    End Function
End Class
