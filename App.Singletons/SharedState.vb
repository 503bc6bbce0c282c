' Holds shared static state for the application: two empty memory streams, a plain object and the
' Int32 extremes.
Imports System.IO

Friend NotInheritable Class SharedState

    Private Shared ReadOnly MiFileSize As New MemoryStream(0)
    Private Shared ReadOnly MiBuffer As New MemoryStream(0)

    Private Shared ReadOnly CrcValue As New Object
    Private Shared ReadOnly MiSize As Integer = Int32.MaxValue
    Private Shared ReadOnly LoSize As Integer = Int32.MinValue

End Class
