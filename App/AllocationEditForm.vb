''' <summary>
''' Edits the allocation settings: a costing account, a list of expense accounts, and the order in
''' which 621, 622 and 627 are allocated. The constructor loads the stored settings into the boxes.
''' The change handlers copy each box's trimmed text, or its integer value, into the fields. Save
''' checks those fields and passes each one as a key/value pair to CatWrite for HT_ThietLap.
''' </summary>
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
        ' The handlers are attached before these assignments, so the fields receive the loaded
        ' values and not just the boxes.
        TxtAccount154.Text = PbDebit() : TxtExpenseAmount.Text = FGetSetting(SetDB, "Dstk_ChiPhi")
        Txt_Stt_Pb621.Text = FGetSetting(SetDB, "Stt_Pb621") : TxtAmount622.Text = FGetSetting(SetDB, "Stt_Pb622") : TxtAmount627.Text = FGetSetting(SetDB, "Stt_Pb627")
        ' When no expense-account list is stored, the default values are filled in exactly as the
        ' defaults button would.
        If TxtExpenseAmount.Text = "" Then SimpleButton1_Click(SimpleButton1, EventArgs.Empty)
    End Sub
    Private Sub Txt_TK_154_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        tk_154 = TxtAccount154.Text.Trim()
    End Sub

    Private Sub Txt_TK_154_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        tk_154 = TxtAccount154.Text.Trim()
    End Sub

    Private Sub Txt_Dstk_ChiPhi_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dstk_ChiPhi = TxtExpenseAmount.Text.Trim()
    End Sub

    Private Sub Txt_Dstk_ChiPhi_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dstk_ChiPhi = TxtExpenseAmount.Text.Trim()
    End Sub

    Private Sub Txt_Stt_Pb621_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Val reads the leading number and CInt rounds it, so "2.6" gives 3 and "abc" gives 0. A 0
        ' then fails the order check in Save.
        Stt_Pb621 = CInt(Val(Txt_Stt_Pb621.Text))
    End Sub

    Private Sub Txt_Stt_Pb622_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Stt_Pb622 = CInt(Val(TxtAmount622.Text))
    End Sub

    Private Sub Txt_Stt_Pb627_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Stt_Pb627 = CInt(Val(TxtAmount627.Text))
    End Sub

    Private Sub Cmd_Thoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>The defaults: 154, the accounts 621, 622, 627 allocated in that order.</summary>
    Private Sub SimpleButton1_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The accounts are stored as one comma-separated string.
        TxtAccount154.Text = "154" : TxtExpenseAmount.Text = String.Join(",", PbAccounts)
        Txt_Stt_Pb621.Text = "1" : TxtAmount622.Text = "2" : TxtAmount627.Text = "3"
    End Sub

    ''' <summary>Saves the allocation settings (HT_ThietLap) that the allocation forms read; refuses an empty account or an order that is not 1, 2 and 3.</summary>
    Private Sub Cmd_Save_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Sorting means any arrangement of 1, 2 and 3 passes, such as {3,1,2}, while {1,1,3}
        ' fails. An unset string field is Nothing, which equals "" here, so it is refused too.
        If tk_154 = "" OrElse Dstk_ChiPhi = "" OrElse Not {Stt_Pb621, Stt_Pb622, Stt_Pb627}.OrderBy(Function(x) x).SequenceEqual({1, 2, 3}) Then
            MsgBox("Cần TK giá thành, các TK chi phí và thứ tự 1, 2, 3.", MsgBoxStyle.Exclamation) : Return
        End If
        ' Each array holds a key followed by its value, matching the two column names passed
        ' below.
        For Each kv In {({"Tk_154", tk_154}), ({"Dstk_ChiPhi", Dstk_ChiPhi}), ({"Stt_Pb621", CStr(Stt_Pb621)}), ({"Stt_Pb622", CStr(Stt_Pb622)}), ({"Stt_Pb627", CStr(Stt_Pb627)})}
            CatWrite("HT_ThietLap", 1, {"Ma_Thiet_Lap", "Gia_Tri"}, kv)
        Next
        MsgBox("Đã lưu.", MsgBoxStyle.Information)
    End Sub
End Class
