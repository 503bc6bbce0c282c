Partial Public Class MaintenanceForm

    ''' <summary>
    ''' Every button is wired with AddHandler after InitializeComponent. Adding a Handles clause to
    ''' any of these methods would make it run twice per click. Dropping a line leaves that button
    ''' doing nothing. Each line targets a different button's event, so the order of the lines does
    ''' not matter.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler CreateUserButton.Click, AddressOf CreateUserButton_Click
        AddHandler DeleteDatabaseButton.Click, AddressOf DeleteDatabaseButton_Click
        AddHandler DetachDatabaseButton.Click, AddressOf DetachDatabaseButton_Click
        AddHandler AttachDatabaseButton.Click, AddressOf AttachDatabaseButton_Click
        AddHandler AttachBatchButton.Click, AddressOf AttachBatchButton_Click
        AddHandler DeleteUserButton.Click, AddressOf DeleteUserButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler CreateDatabaseButton.Click, AddressOf CreateDatabaseButton_Click
        AddHandler ChangeCollationButton.Click, AddressOf ChangeCollationButton_Click
        AddHandler EncryptPasswordButton.Click, AddressOf EncryptPasswordButton_Click
        AddHandler ChangePasswordButton.Click, AddressOf ChangePasswordButton_Click
        AddHandler ChangeAllPasswordsButton.Click, AddressOf ChangeAllPasswordsButton_Click
        AddHandler SaveUsersButton.Click, AddressOf SaveUsersButton_Click
        AddHandler CreateManyUsersButton.Click, AddressOf CreateManyUsersButton_Click
    End Sub

End Class
