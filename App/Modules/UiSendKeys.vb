''' <summary>
''' The forms move to the next (or, with "+{TAB}", the previous) field on Enter through
''' SendKeys.Send("{TAB}"). Mono's SendKeys posts no key to the form (seen here), so a tab is done by
''' selecting the next control of the form that holds the focus; other keys hand on to Windows Forms' SendKeys.
''' </summary>
Public NotInheritable Class SendKeys
    Public Shared Sub Send(ByVal keys As String)
        Dim f = Application.OpenForms.Cast(Of System.Windows.Forms.Form)().FirstOrDefault(Function(x) x.ContainsFocus)
        If f IsNot Nothing AndAlso (keys = "{TAB}" OrElse keys = "+{TAB}") Then
            f.SelectNextControl(f.ActiveControl, keys = "{TAB}", True, True, True)
        Else
            System.Windows.Forms.SendKeys.Send(keys)
        End If
    End Sub
End Class
