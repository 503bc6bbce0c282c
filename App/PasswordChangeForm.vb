' Sets up the password change form: the constructor connects the form's load, the list,
' change-password and select-all button clicks, and the key presses in both user lists to their
' handlers.
Imports System.Data.SqlClient
Imports System.Data.SqlClient.SqlConnection
Imports System.Security.Cryptography

Public NotInheritable Class PasswordChangeForm

    Public Sub New()
        InitializeComponent()
        AddHandler MyBase.Load, AddressOf PasswordChangeForm_Load
        AddHandler ListButton.Click, AddressOf ListButton_Click
        AddHandler ChangePasswordButton.Click, AddressOf ChangePasswordButton_Click
        ' Both the user list and the selected-user list get key handlers, each with its own
        ' method.
        AddHandler UserList.KeyDown, AddressOf UserList_KeyDown
        AddHandler SelectedUserList.KeyDown, AddressOf SelectedUserList_KeyDown
        AddHandler SelectAllUsersButton.Click, AddressOf SelectAllUsersButton_Click
    End Sub

	#Region "Module Upgrade  "

#End Region
#Region "Local Declarations"


#End Region
#Region "Routines Event Handles"

#End Region
#Region "Methods Utility"

#End Region

End Class
