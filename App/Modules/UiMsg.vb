Namespace Global.VBMsg.Msg
    ''' <summary>The program's message box: kind "FF" shows an error, any other kind a notice.</summary>
    Public Module MsgBoxes
        Public Function Msg(ByVal text As String, Optional ByVal kind As String = "II") As DialogResult
            If kind = "FF" Then Return MessageBox.Show(text, "Lỗi", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return MessageBox.Show(text, "Thông báo", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Function
    End Module
End Namespace

''' <summary>The older forms' message boxes: a notice, and a question answered Yes or No.</summary>
Public Module gfMessages
    Public Sub gf_Msg(ByVal text As String)
        VBMsg.Msg.Msg(text)
    End Sub

    Public Function gf_Ans(ByVal text As String) As DialogResult
        Return MessageBox.Show(text, "Thông báo", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
    End Function
End Module
