''' <summary>
''' Enters new debt partners into the dmdtpn table. On load and after each add, the group combo is
''' refilled with the distinct group codes, and picking one fills the group name from the same
''' table. Adding checks the code, inserts one row from the editors, clears the text boxes and
''' reloads the combo. Escape closes the form.
''' </summary>
Public NotInheritable Class PartnerEditForm

    Private Sub PartnerEditForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Grouping with MAX(Ten_nhom) gives one row per code even when rows disagree on the name;
        ' blank codes are left out.
        CatCombo(GroupCodeCombo, "SELECT Ma_nhom, MAX(Ten_nhom) AS Ten_nhom FROM dmdtpn WHERE Ma_nhom <> '' GROUP BY Ma_nhom ORDER BY Ma_nhom")
    End Sub

    ''' <summary>A group chosen shows its name.</summary>
    Private Sub GroupCodeCombo_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GroupCodeCombo.ValueChanged
        If GroupCodeCombo.SelectedIndex >= 0 Then TxtTenNhom.Text = VcText("SELECT MAX(Ten_nhom) FROM dmdtpn WHERE Ma_nhom = @p0", GroupCodeCombo.Text)
    End Sub

    ''' <summary>Adds the debt partner (dmdtpn) with its group, tax code, addresses, discount and bank; an empty code or one already there is refused.</summary>
    Private Sub AddButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AddButton.Click
        Dim code = PartnerCodeEditor.Text.Trim()
        ' AndAlso skips the lookup when the code is empty, so only a non-empty code is checked for
        ' duplicates.
        Dim fault = CatFault(code = "", code <> "" AndAlso CatHas("dmdtpn", "Ma_dtpn = @p0", code))
        If fault <> "" Then CatRefuse(fault) : PartnerCodeEditor.Focus() : Return
        AccExec("INSERT INTO dmdtpn (Ma_dtpn, Ten_dtpn, Ma_nhom, Ten_nhom, Ma_so_thue, Dien_thoai, Dia_chi, Dia_chi_gh, Nguoi_lh, Pt_ck, Ghi_chu, Ten_nh, So_tk_nh, Ma_tham_chieu, Chu_tk) " &
                "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14)", code, TxtTendtpn.Text.Trim(), GroupCodeCombo.Text.Trim(), TxtTenNhom.Text.Trim(),
                TaxCodeEditor.Text.Trim(), PhoneEditor.Text.Trim(), AddressEditor.Text.Trim(), DeliveryAddressEditor.Text.Trim(), ContactEditor.Text.Trim(), TxtPT_CK.Value,
                NotesEditor.Text.Trim(), BankNameEditor.Text.Trim(), BankAccountEditor.Text.Trim(), ReferenceCodeEditor.Text.Trim(), AccountHolderEditor.Text.Trim())
        ' Only TextBox children of these two group boxes are cleared; other control types keep
        ' their values.
        For Each c As Control In DetailsGroupBox.Controls.Cast(Of Control)().Concat(BankGroupBox.Controls.Cast(Of Control)())
            If TypeOf c Is TextBox Then c.Text = ""
        Next
        ' Reloading lists a group code that was first used by the partner just added.
        PartnerEditForm_Load(sender, e)
        PartnerCodeEditor.Focus()
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdThoat.Click
        Close()
    End Sub

    Private Sub PartnerEditForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        ' Other keys go to AccEnterTab only while a TextBox has focus.
        If e.KeyCode = Keys.Escape Then Close() Else If TypeOf ActiveControl Is TextBox Then AccEnterTab(e)
    End Sub

    ''' <summary>A double click on the discount opens the discount calculation (DiscountEntryForm); its percentage comes back here.</summary>
    Private Sub TxtPT_CK_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles TxtPT_CK.DoubleClick
        ' Tag carries the partner code into the dialog, and on OK the dialog's Tag carries the
        ' percentage back.
        Using f As New DiscountEntryForm() With {.Tag = PartnerCodeEditor.Text.Trim()}
            If f.ShowDialog(Me) = DialogResult.OK Then TxtPT_CK.Value = f.Tag
        End Using
    End Sub
End Class
