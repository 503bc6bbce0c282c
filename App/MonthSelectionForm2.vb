' Offers the months 1 to 12, preselected from the month of G.Von_bang_ngay, and hands the chosen
' month back to the caller. The exit button closes the form without setting Tag.
Imports System.Data.SqlClient
Partial Public NotInheritable Class MonthSelectionForm2
    Dim connection As SqlConnection
    Dim command As SqlCommand

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler MyBase.Load, AddressOf MonthSelectionForm2_Load
        AddHandler InButton.Click, AddressOf InButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub

    ''' <summary>Months 1 to 12, the working month chosen.</summary>
    Private Sub MonthSelectionForm2_Load(ByVal sender As Object, ByVal e As EventArgs)
        MonthCombo.Properties.Items.AddRange(Enumerable.Range(1, 12).Cast(Of Object)().ToArray())
        ' Items 1 to 12 sit at indexes 0 to 11, so subtracting 1 maps a month to its index; for
        ' example, month 7 selects index 6.
        MonthCombo.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    ''' <summary>The month to print goes back to the caller in Tag, with DialogResult OK.</summary>
    Private Sub InButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' SelectedItem is the boxed Integer added at load, so CInt unboxes it.
        Tag = CInt(MonthCombo.SelectedItem)
        DialogResult = DialogResult.OK
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
