Public NotInheritable Class ListProgressDialog
    Private cnn As System.Data.SqlClient.SqlConnection
    Private cmd As System.Data.SqlClient.SqlCommand

    ''' <summary>
    ''' Handlers are attached after InitializeComponent creates the buttons and progress bar.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosed, AddressOf ListProgressDialog_FormClosed
        AddHandler Me.Load, AddressOf ListProgressDialog_Load
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
    End Sub
End Class
