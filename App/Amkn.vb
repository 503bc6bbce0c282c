''' <summary>
''' The program's hidden string table (CONVENTIONS.md, "Hidden strings"). It decodes nothing: every
''' entry yields "", as an absent table would, so the connection strings carry only what the code
''' itself writes.
''' </summary>
Module HiddenStringTable
    Public Function Amkn(ByVal index As Integer) As String
        Return ""
    End Function
End Module
