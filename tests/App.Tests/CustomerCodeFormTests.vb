Public Class CustomerCodeFormTests
    <Fact>
    Public Sub StartBuildsCustomerCodeFormWithItsControls()
        Using f As New Global.App.CustomerCodeForm()
            f.Show()
            Assert.Equal(18, f.Controls.Count)
            Assert.Equal(4, f.Cbo_KieuLayMa.Items.Count)
            Assert.Equal(2, f._txtCaiMoiNangCap.Items.Count)
            Assert.Equal(0, f.Cbo_KieuLayMa.SelectedIndex)
        End Using
    End Sub

    Private Shared Function CodeOfKind(f As Global.App.CustomerCodeForm, kind As Integer) As String
        f.Cbo_KieuLayMa.SelectedIndex = kind
        f.CmdLayMaKH.PerformClick()
        Return f.Txtmadi.Text
    End Function

    <Fact>
    Public Sub CustomerCodeOfTwoKindsDiffersAndIsStable()
        Using f As New Global.App.CustomerCodeForm()
            f.Show()
            f._txtTenkh.Text = "Công ty An Phát"
            Dim hardware = CodeOfKind(f, 0)
            Assert.Matches("^[0-9A-F]{4}(-[0-9A-F]{4}){3}$", hardware)
            Assert.Equal(hardware, CodeOfKind(f, 0))
            Dim machine = CodeOfKind(f, 1)
            Assert.NotEqual("", machine)
            Assert.NotEqual(hardware, machine)
            Assert.Equal(machine, CodeOfKind(f, 1))
            Assert.Contains("Công ty An Phát", f._txtAllThongTin.Text)
            Assert.Contains(machine, f._txtAllThongTin.Text)
        End Using
    End Sub

    <Fact>
    Public Sub UpdateRefusesAnEmptyCodeAndKeepsAGivenOne()
        Using f As New Global.App.CustomerCodeForm(), boxes As New MessageBoxes()
            f.Show()
            Global.App.AppConfig.LicenseText = Nothing
            f.TxtMaSoDen_1.Text = "  "
            f.TxtMaSoDen_2.Text = ""
            f.CmdCapNhatMaKH.PerformClick()
            Assert.Null(Global.App.AppConfig.LicenseText)
            Assert.Single(boxes.Texts)
            f.TxtMaSoDen_1.Text = "AB12"
            f.TxtMaSoDen_2.Text = "CD34"
            f.CmdCapNhatMaKH.PerformClick()
            Assert.Equal("AB12CD34", Global.App.AppConfig.LicenseText)
        End Using
    End Sub

    <Fact>
    Public Sub EnterMovesToTheNextField()
        Using f As New Global.App.CustomerCodeForm()
            f.Show()
            f._txtTenkh.Focus()
            Application.DoEvents()
            Dim handler = GetType(Global.App.CustomerCodeForm).GetMethod("txtTenkh_KeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            handler.Invoke(f, {f._txtTenkh, New KeyEventArgs(Keys.Enter)})
            Application.DoEvents()
            Assert.True(f.txtNvCai.Focused)
        End Using
    End Sub
End Class
