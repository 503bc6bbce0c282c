Imports System.Reflection

''' <summary>
''' Closes the message boxes that a form's code shows while a test runs, and keeps their texts.
''' </summary>
Public Class MessageBoxes
    Implements IDisposable
    Public ReadOnly Texts As New List(Of String)
    ''' <summary>The button each box is closed with.</summary>
    Public Answer As DialogResult = DialogResult.OK
    Private WithEvents Tick As New Timer With {.Interval = 50, .Enabled = True}

    Private Sub Tick_Tick(sender As Object, e As EventArgs) Handles Tick.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name.Contains("MessageBox") Then
                Dim fld = f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).FirstOrDefault(Function(x) x.FieldType Is GetType(String) AndAlso x.Name.Contains("text"))
                Texts.Add(If(fld IsNot Nothing, CStr(fld.GetValue(f)), f.Text))
                f.DialogResult = Answer
                f.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Tick.Dispose()
    End Sub
End Class
