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
    End Class
End Namespace
