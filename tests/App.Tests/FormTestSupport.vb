Imports System.Reflection

''' <summary>Raises a control's own events as the user's keys and focus would, and acts on a dialog once it shows.</summary>
Public Module FormTestSupport
    Public Sub Raise(ByVal c As Control, ByVal handler As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {e})
    End Sub

    Public Sub PressKey(ByVal c As Control, ByVal key As Keys)
        Raise(c, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    Public Sub WhenShown(Of T As Form)(ByVal act As Action(Of T))
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                Dim d = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                If d Is Nothing Then Return
                                tm.Stop()
                                tm.Dispose()
                                act(d)
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>The text of every cell of a workbook the Excel stand-in saved.</summary>
    Public Function WorkbookText(ByVal file As String) As String
        Return String.Join("|", XDocument.Load(file).Descendants().Where(Function(x) x.Name.LocalName = "Data").Select(Function(x) x.Value))
    End Function

    Public Function NewExcelFolder() As String
        Global.App.ExcelFolder = IO.Path.Combine(IO.Path.GetTempPath(), "excel-" & Guid.NewGuid().ToString("N"))
        Return Global.App.ExcelFolder
    End Function
End Module
