''' <summary>
''' The designer half supplies the Form base, title label and item list.
''' </summary>
Public NotInheritable Class LookupListForm2


    ''' <summary>The row double-clicked goes back to the caller in Tag, with DialogResult OK.</summary>
    Private Sub ItemList_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles ItemList.DoubleClick
        If ItemList.SelectedIndex < 0 Then Return
        Tag = ItemList.SelectedItem
        DialogResult = DialogResult.OK
    End Sub
End Class
