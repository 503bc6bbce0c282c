Imports DevExpress.XtraEditors
Public NotInheritable Class TableReplaceForm
    Private MyTongdongthayTren_file_excel As Int64
    Private MyTongdongFilter As Int64

    Public Sub New()
        InitializeComponent()
        ' Attach handlers only after InitializeComponent creates the controls; before that they
        ' are Nothing.
        AddHandler Load, AddressOf TableReplaceForm_Load
        AddHandler txtBTTHAY.KeyDown, AddressOf txtBTTHAY_KeyDown
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub
End Class
