Public NotInheritable Class DiscountEntryForm

    ''' <summary>
    ''' Any handlers added here must follow InitializeComponent, which creates the controls.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub DiscountEntryForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        CatCombo(DiscountCombo, SqlPartners)
        CatCombo(FirstCombo, SqlMaterials)
        CatCombo(SecondCombo, "SELECT DISTINCT Ma_nhom FROM Nhom_dg ORDER BY Ma_nhom")
        If Tag IsNot Nothing Then DiscountCombo.Text = CStr(Tag)
    End Sub

    ''' <summary>The partner chosen brings its discount percentage.</summary>
    Private Sub DiscountCombo_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DiscountCombo.ValueChanged
        FourthEditor.Value = AccQuery("SELECT ISNULL(MAX(Pt_ck), 0) FROM dmdtpn WHERE Ma_dtpn = @p0", {DiscountCombo.Text.Trim()}).Rows(0)(0)
    End Sub

    ''' <summary>The item (and price group) chosen brings its price: the group's first price, else the item's sale price.</summary>
    Private Sub ItemOrGroup_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles FirstCombo.ValueChanged, SecondCombo.ValueChanged
        SecondEditor.Value = AccQuery("SELECT COALESCE((SELECT Gia1 FROM Nhom_dg WHERE Ma_nhom = @p1 AND Ma_vt = @p0), (SELECT Gia_ban FROM dmvt WHERE Ma_vt = @p0), 0)", {FirstCombo.Text.Trim(), SecondCombo.Text.Trim()}).Rows(0)(0)
    End Sub

    ''' <summary>Amount, discount and what is left to pay, from the quantity, price and percentage.</summary>
    Private Sub Amounts_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles FirstEditor.ValueChanged, SecondEditor.ValueChanged, FourthEditor.ValueChanged
        ThirdEditor.Value = CDec(FirstEditor.Value) * CDec(SecondEditor.Value)
        FifthEditor.Value = Math.Round(CDec(ThirdEditor.Value) * CDec(FourthEditor.Value) / 100, 2)
        UltraNumericEditor6.Value = CDec(ThirdEditor.Value) - CDec(FifthEditor.Value)
    End Sub

    ''' <summary>Hands the percentage back to the caller (Tag) and closes.</summary>
    Private Sub OpenButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenButton.Click
        Tag = FourthEditor.Value
        DialogResult = DialogResult.OK
        Close()
    End Sub
End Class
