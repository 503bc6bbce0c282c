Imports ConvertDB.vnConvert

''' <summary>Vietnamese text between encodings, by ConvertDB's converter (ConvertFont).</summary>
Public Module UiFont
    Private mFixUnicode As Boolean

    ''' <summary>While on (a form turns it on as it opens and off as it closes), Convert_font_Unicode keeps text in Unicode.</summary>
    Public Sub FixUnicode(Optional ByVal bOn As Boolean = True)
        mFixUnicode = bOn
    End Sub

    ''' <summary>Unicode text in TCVN3 (ABC), the encoding of the .VnTime fonts that the Excel templates use.</summary>
    Public Function Convert_font_Unicode(ByVal s As String) As String
        If Not mFixUnicode Then Call New ConvertFont().Convert(s, FontIndex.UNI, FontIndex.TCV)
        Return s
    End Function

    ''' <summary>Called before InitializeComponent: as the form loads, its captions lose their accents unless the language is Vietnamese.</summary>
    Public Sub LoadPropertiesCaption(ByVal frm As Form)
        AddHandler frm.Load, Sub() If gNgonNgu <> "VI-TNAM" Then Unaccent(frm)
    End Sub

    Private Sub Unaccent(ByVal c As Control)
        Dim s As String = c.Text
        If New ConvertFont().Convert(s, FontIndex.UNI, FontIndex.SIGN) Then c.Text = s
        For Each x As Control In c.Controls
            Unaccent(x)
        Next
    End Sub
End Module
