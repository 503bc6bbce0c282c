Imports ADODB
Partial Public Class SimplePrintForm
    ''' <summary>
    ''' Closed in SimplePrintForm_FormClosed only when it is not Nothing and its State is not 0,
    ''' which ADODB uses for a closed connection.
    ''' </summary>
    Dim mConnection As Connection

    Public Sub New()
        InitializeComponent()
        ' Wired after InitializeComponent, which creates the controls; before it, these fields are
        ' Nothing.
        AddHandler Me.FormClosed, AddressOf SimplePrintForm_FormClosed
        AddHandler Me.Load, AddressOf SimplePrintForm_Load
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler MonthCombo.SelectedValueChanged, AddressOf MonthCombo_SelectedValueChanged
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub

    Private Sub SimplePrintForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Selecting the first item of each choice means PrintButton_Click reads index 0 (colour
        ' template, first language, first currency) if the user changes nothing.
        ColorChoice.SelectedIndex = 0 : LanguageChoice.SelectedIndex = 0 : CurrencyChoice.SelectedIndex = 0
        AccInitPeriod(MonthCombo, FromDateInput, ToDateInput, PrintDateInput)
    End Sub

    Private Sub SimplePrintForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        ' AndAlso stops State from being read when the field is Nothing, and the check on State
        ' limits Close to a connection that is still open.
        If mConnection IsNot Nothing AndAlso mConnection.State <> 0 Then mConnection.Close()
    End Sub

    Private Sub MonthCombo_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthCombo, FromDateInput, ToDateInput)
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        PrintButton.Focus()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Print: the general journal on the template chosen (in colour, or black and white), in the language and currency chosen.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim d1, d2, dp As Date
        ' BookPeriod fills d1, d2 and dp from the three inputs; when it returns False, nothing is
        ' printed.
        If Not BookPeriod(FromDateInput, ToDateInput, PrintDateInput, d1, d2, dp) Then Return
        ' Index 1 of CurrencyChoice passes True for the second currency, and index 0 of
        ' ColorChoice passes True for the colour template.
        BookPrint("SỔ NHẬT KÝ CHUNG", "GENERAL JOURNAL", LanguageChoice.SelectedIndex, CurrencyChoice.SelectedIndex = 1, 0, "", New List(Of Object), d1, d2, dp, ColorChoice.SelectedIndex = 0)
    End Sub
End Class
