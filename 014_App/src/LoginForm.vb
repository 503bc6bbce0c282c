Imports System.Data.SqlClient
Imports System.Data.SqlClient.SqlConnection
Imports System.Security.Cryptography


Public NotInheritable Class LoginForm

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached here, after InitializeComponent has created the controls.
        ' Attaching the same handler twice would make it run twice per event.
        AddHandler MyBase.Load, AddressOf LoginForm_Load
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler NewPasswordBox.KeyDown, AddressOf NewPasswordBox_KeyDown
        AddHandler UserNameBox.KeyDown, AddressOf UserNameBox_KeyDown
        AddHandler ListButton.Click, AddressOf ListButton_Click
        AddHandler EncryptionBox.KeyDown, AddressOf EncryptionBox_KeyDown
        AddHandler txt_Database.SelectedIndexChanged, AddressOf txt_Database_SelectedIndexChanged
        ' Clicking this label triggers its own handler, not just the buttons.
        AddHandler Label5.Click, AddressOf Label5_Click
        AddHandler DatabaseListButton.Click, AddressOf DatabaseListButton_Click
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
