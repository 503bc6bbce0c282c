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

    ''' <summary>
    ''' Show(Me) opens the form without blocking and makes this form its owner, so several tool
    ''' forms can be open at once. The same form is returned so a caller can still act on it after
    ''' it is shown.
    ''' </summary>
    Private Function Open(ByVal f As Form) As Form
        f.Show(Me)
        Return f
    End Function

    Private Sub CreateDatabaseButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Open(New CreateDatabaseForm())
    End Sub

    Private Sub AttachDatabaseButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Open(New DatabaseConnectionForm())
    End Sub

    Private Sub AttachBatchButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Open(New FolderSelectionForm())
    End Sub

    Private Sub DetachDatabaseButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Detach and drop share one selection form, told apart only by Job, and each takes its
        ' title from its button.
        Open(New DatabaseSelectForm With {.Job = MaintenanceJob.Detach, .Text = DetachDatabaseButton.Text})
    End Sub

    Private Sub DeleteDatabaseButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Open(New DatabaseSelectForm With {.Job = MaintenanceJob.Drop, .Text = DeleteDatabaseButton.Text})
    End Sub

    Private Sub ChangeCollationButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Open(New ServerListForm())
    End Sub

    Private Sub CreateUserButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Creating a user uses the login window with its Job left unset, while deleting reuses the
        ' same window with Job set.
        Open(New LoginWindow())
    End Sub

    Private Sub DeleteUserButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim f As New LoginWindow With {.Job = MaintenanceJob.DeleteUser, .Text = DeleteUserButton.Text}
        ' The window's controls are changed after it is built but before Open shows it, so it
        ' first appears already set up for deletion.
        f.OkButton.Text = "Xóa"
        f.PasswordBox.Enabled = False
        f.EncryptionCombo.Enabled = False
        Open(f)
    End Sub

    Private Sub CreateManyUsersButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Job is left unset here, unlike the save and encrypt entries that share this window.
        Open(New FileSourceWindow With {.Text = CreateManyUsersButton.Text})
    End Sub

    Private Sub SaveUsersButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim f As New FileSourceWindow With {.Job = MaintenanceJob.SaveUsers, .Text = SaveUsersButton.Text}
        ' For saving users, the encryption choice is locked and the user cannot change it.
        f.EncryptionCombo.Enabled = False
        Open(f)
    End Sub

    ''' <summary>Encrypts the passwords kept in a user-list file (rows marked "F") and on the server.</summary>
    Private Sub EncryptPasswordButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim f As New FileSourceWindow With {.Job = MaintenanceJob.EncryptPasswords, .Text = EncryptPasswordButton.Text}
        ' The encryption choice is fixed to "T" and then disabled, so this job always runs with
        ' that choice.
        f.EncryptionCombo.SelectedItem = "T"
        f.EncryptionCombo.Enabled = False
        Open(f)
    End Sub

    Private Sub ChangePasswordButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Open(New ChangePasswordForm())
    End Sub

    ''' <summary>The password form with every user of the server chosen.</summary>
    Private Sub ChangeAllPasswordsButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The cast is needed because Open returns Form. The click is performed only after Show, so
        ' the form and its button already exist and are visible, and the form opens with every
        ' user already chosen.
        CType(Open(New ChangePasswordForm With {.Text = ChangeAllPasswordsButton.Text}), ChangePasswordForm).SelectAllUsersButton.PerformClick()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Closing this form also closes any open tool forms, because Open made this form their
        ' owner.
        Me.Close()
    End Sub

End Class
