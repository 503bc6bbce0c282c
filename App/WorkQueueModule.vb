Module WorkQueueModule
    'UndoArray dung xu ly cho phan undo
    Private ReadOnly Undo As New Stack
    Private ReadOnly Redo As New Queue
    Dim mUndoObjectId As String
    Dim mUndoPropName As String
    Dim mUndoTimer As String
    Dim iIndex As Integer
    Dim arrValues() As String
    Dim iUndoTotal As Integer
End Module
