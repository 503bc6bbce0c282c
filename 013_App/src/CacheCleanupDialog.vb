Imports System
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Microsoft.Win32
Public NotInheritable Partial Class CacheCleanupDialog
    ''' <summary>
    ''' These start as Nothing; the constructor never creates them.
    ''' </summary>
    Dim cnn As SqlConnection
    Dim cmd As SqlCommand
    Dim FileField As List(Of String)

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.Load, AddressOf CacheCleanupDialog_Load
        AddHandler Me.FormClosed, AddressOf CacheCleanupDialog_FormClosed
        ' These run after InitializeComponent because the controls are Nothing until it creates
        ' them, and AddHandler would then throw.
        AddHandler ProgressBar.Click, AddressOf ProgressBar_Click
        AddHandler RightList.KeyDown, AddressOf RightList_KeyDown
        AddHandler LeftList.KeyDown, AddressOf LeftList_KeyDown
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub

End Class
