Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' A start while this instance runs (its main form hidden behind the login and the menu)
        ''' shows the main form again.
        ''' </summary>
        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            MainForm.Show()
            e.BringToForeground = True
        End Sub

        ''' <summary>
        ''' The code writes its dates day first ("31/12/" & year): the program runs in Vietnamese, the
        ''' language of its captions, whose dates read so and whose decimal comma ProductNormForm3 expects.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            UseCulture()
        End Sub

        Friend Shared Sub UseCulture()
            Globalization.CultureInfo.DefaultThreadCurrentCulture = New Globalization.CultureInfo("vi-VN")
            Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
        End Sub
    End Class
End Namespace
