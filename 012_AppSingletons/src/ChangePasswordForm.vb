Imports infragistics.win

Public Class ChangePasswordForm

    Public Sub New()
        InitializeComponent()
        ' These handlers must be added after InitializeComponent. The controls are Nothing until
        ' it runs, so AddHandler would throw.
        AddHandler Me.Load, AddressOf ChangePasswordForm_Load
        AddHandler ListButton.Click, AddressOf ListButton_Click
        AddHandler ChangePasswordButton.Click, AddressOf CmdDoiMatKhau_Click
        AddHandler FirstListBox.KeyDown, AddressOf FirstListBox_KeyDown
        AddHandler SecondListBox.KeyDown, AddressOf SecondListBox_KeyDown
        AddHandler SelectAllUsersButton.Click, AddressOf SelectAllUsersButton_Click
    End Sub

End Class
