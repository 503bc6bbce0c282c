Public NotInheritable Class AllocationEditForm
    ''' <summary>
    ''' Fields start as Nothing for the strings and 0 for the sequence numbers until set.
    ''' </summary>
    Dim tk_154 As String
    Dim Dstk_ChiPhi As String
    Dim Stt_Pb621 As Integer
    Dim Stt_Pb622 As Integer
    Dim Stt_Pb627 As Integer

    Public Sub New()
        InitializeComponent()
        ' Both TextChanged and EditValueChanged are handled, so one edit can run two handlers for
        ' the same box.
        AddHandler TxtAccount154.TextChanged, AddressOf Txt_TK_154_TextChanged
        AddHandler TxtAccount154.EditValueChanged, AddressOf Txt_TK_154_EditValueChanged
        AddHandler TxtExpenseAmount.TextChanged, AddressOf Txt_Dstk_ChiPhi_TextChanged
        AddHandler TxtExpenseAmount.EditValueChanged, AddressOf Txt_Dstk_ChiPhi_EditValueChanged
        AddHandler Txt_Stt_Pb621.EditValueChanged, AddressOf Txt_Stt_Pb621_EditValueChanged
        AddHandler TxtAmount622.EditValueChanged, AddressOf Txt_Stt_Pb622_EditValueChanged
        AddHandler TxtAmount627.EditValueChanged, AddressOf Txt_Stt_Pb627_EditValueChanged
        AddHandler BtnSave.Click, AddressOf Cmd_Save_Click
        AddHandler BtnExit.Click, AddressOf Cmd_Thoat_Click
        AddHandler SimpleButton1.Click, AddressOf SimpleButton1_Click
    End Sub
End Class
