''' <summary>
''' The language of the captions: Vietnamese ("VI-TNAM", the default) or any other code, which shows
''' the unaccented captions. Setting it raises Fensabex_Language.Language_Changed.
''' </summary>
Public Module UiLanguage
    Public Property gNgonNgu As String
        Get
            Return Fensabex_Language.Language
        End Get
        Set(ByVal value As String)
            Fensabex_Language.Language = value
        End Set
    End Property
End Module

''' <summary>Holds the language; forms that show captions in it reload them on Language_Changed.</summary>
Public NotInheritable Class Fensabex_Language
    Private Shared mLanguage As String = "VI-TNAM"
    Public Shared Event Language_Changed()

    Public Shared Property Language As String
        Get
            Return mLanguage
        End Get
        Set(ByVal value As String)
            If value = mLanguage Then Return
            mLanguage = value
            RaiseEvent Language_Changed()
        End Set
    End Property
End Class

''' <summary>Picks a caption by the language: the Vietnamese text, or the unaccented one for any other.</summary>
Public NotInheritable Class KH0_l
    Public Shared Function N1Cuibap_KM4(ByVal vietnamese As Object, ByVal unaccented As Object) As String
        Dim s As Object = If(gNgonNgu = "VI-TNAM", vietnamese, unaccented)
        Return If(s Is Nothing OrElse IsDBNull(s), "", CStr(s))
    End Function
End Class
