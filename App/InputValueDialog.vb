Public Class InputValueDialog
    ''' <summary>
    ''' Callers read these public fields; until assigned they hold Nothing, 1/1/0001 and 0.
    ''' </summary>
    Public ResultText As String
    Public ResultDate As Date
    Public ResultNumber As Double

    ''' <summary>
    ''' Controls exist only after InitializeComponent, so handlers must be attached after it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.KeyDown, AddressOf InputValueDialog_KeyDown
        AddHandler Me.Load, AddressOf InputValueDialog_Load
        AddHandler InputValueEdit.KeyDown, AddressOf InputValueEdit_KeyDown
        AddHandler InputValueEdit.EditValueChanged, AddressOf InputValueEdit_EditValueChanged
        AddHandler OkButton.Click, AddressOf OkButton_Click
    End Sub

    Private Sub InputValueDialog_Load(ByVal sender As Object, ByVal e As EventArgs)
        InputValueEdit.Focus()
    End Sub

    Private Sub InputValueDialog_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub InputValueEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then OkButton.PerformClick()
    End Sub

    ''' <summary>Shows what the typed value reads as: a number, a date or text.</summary>
    Private Sub InputValueEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim s = InputValueEdit.Text.Trim()
        DataTypeLabel.Text = If(s = "", "", If(IsNumeric(s), "Số", If(IsDate(s), "Ngày", "Chuỗi")))
    End Sub

    ''' <summary>
    ''' The typed value goes back in ResultText, and in ResultNumber or ResultDate where it reads as one,
    ''' with DialogResult OK.
    ''' </summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ResultText = InputValueEdit.Text.Trim()
        If IsNumeric(ResultText) Then ResultNumber = CDbl(ResultText)
        If Not IsNumeric(ResultText) AndAlso IsDate(ResultText) Then ResultDate = CDate(ResultText)
        DialogResult = DialogResult.OK
    End Sub
End Class
