''' <summary>
''' Form that records a new contract from its text boxes into Vc_hop_dong. Leaving the partner-code
''' box fills in the partner name. An existing contract number is handed to ContractEditForm instead
''' of being inserted again. Escape closes the form.
''' </summary>
Public NotInheritable Class ContractEntryForm

    ''' <summary>The partner typed shows its name.</summary>
    Private Sub TxtMadtpn_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtMadtpn.Leave
        ' The trimmed code is the query parameter, and whatever VcText returns replaces the name
        ' box text.
        TxtTendtpn.Text = VcText("SELECT Ten_dtpn FROM dmdtpn WHERE Ma_dtpn = @p0", TxtMadtpn.Text.Trim())
    End Sub

    ''' <summary>Adds the contract (Vc_hop_dong); an empty number is refused, one already there is not added again but opened to be changed (ContractEditForm).</summary>
    Private Sub Cmd_Them_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_Them.Click
        Dim so = TxtSoHopdong.Text.Trim()
        ' The duplicate lookup runs only for a non-empty number, so an empty number falls through
        ' to the refusal below.
        If so <> "" AndAlso CatHas("Vc_hop_dong", "So_hop_dong = @p0", so) Then
            If MsgBox("Hợp đồng " & so & " đã có. Sửa hợp đồng này?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Ok Then
                ' The contract number reaches the edit form through its Tag.
                Using f As New ContractEditForm() With {.Tag = so}
                    f.ShowDialog(Me)
                End Using
            End If
            TxtSoHopdong.Focus()
            Return
        End If
        If so = "" Then CatRefuse(CatFault(True, False)) : TxtSoHopdong.Focus() : Return
        AccExec("INSERT INTO Vc_hop_dong (So_hop_dong, Ngay_hop_dong, Ngay_dao_han, Ma_kh, Tk, Noi_dung, Gia_tri, Gia_tri_usd) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)",
                so, CatDate(TxtNgayHopDong), CatDate(TxtNgayDaoHan), TxtMadtpn.Text.Trim(), TxtMatk.Text.Trim(), TxtNoidung.Text.Trim(), VcNum(TxtGiatri_Vnd), VcNum(TxtGiaTri_Usd))
        ' The date and account boxes are left filled, so their values carry over to the next
        ' entry.
        For Each b In {TxtSoHopdong, TxtMadtpn, TxtTendtpn, TxtNoidung, TxtGiatri_Vnd, TxtGiaTri_Usd}
            b.Text = ""
        Next
        TxtSoHopdong.Focus()
    End Sub

    Private Sub Cmd_Thoat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_Thoat.Click
        Close()
    End Sub

    Private Sub ContractEntryForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        ' Any key other than Escape is handed to AccEnterTab, but only while a text box has focus.
        If e.KeyCode = Keys.Escape Then Close() Else If TypeOf ActiveControl Is TextBox Then AccEnterTab(e)
    End Sub
End Class
