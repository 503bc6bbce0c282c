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
End Class
