Public Class CustomerCodeFormTests
    <Fact>
    Public Sub StartBuildsCustomerCodeFormWithItsControls()
        Using f As New Global.App.CustomerCodeForm()
            f.Show()
            Assert.Equal(18, f.Controls.Count)
            Assert.True(f.Cbo_KieuLayMa.Items.Count > 0)
            Assert.Equal(2, f._txtCaiMoiNangCap.Items.Count)
            Assert.False(String.IsNullOrEmpty(f.CmdLayMaKH.Text))
        End Using
    End Sub
End Class
