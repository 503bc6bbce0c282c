Public NotInheritable Class PostingForm
    Public Sub New()
        InitializeComponent()
        ' Must follow InitializeComponent; the buttons and Prg are Nothing before it.
        AddHandler Cmd_HachToan.Click, AddressOf Cmd_HachToan_Click
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler Prg.EditValueChanged, AddressOf Prg_EditValueChanged
    End Sub
End Class
