' Wires this form's events in the constructor: the form's Load event and the Click events of its
' OK, Exit and List buttons each go to their own handler method.
Imports System.Data.SqlClient
Imports System.Data.SqlClient.SqlConnection
Imports System.Security.Cryptography

Public NotInheritable Class DatabaseSelectForm

    Public Sub New()
        InitializeComponent()
        ' The handlers are attached only after InitializeComponent, because that call creates the
        ' controls they hang on.
        AddHandler MyBase.Load, AddressOf DatabaseSelectForm_Load
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ListButton.Click, AddressOf ListButton_Click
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
