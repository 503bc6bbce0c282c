Namespace VBMsg.Msg
    ''' <summary>The program's message box: kind "FF" shows an error, any other kind a notice.</summary>
    Public Module MsgBoxes
        Public Function Msg(ByVal text As String, Optional ByVal kind As String = "II") As DialogResult
            If kind = "FF" Then Return MessageBox.Show(text, "Lỗi", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return MessageBox.Show(text, "Thông báo", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Function
    End Module
End Namespace
