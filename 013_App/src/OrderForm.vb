Public NotInheritable Class OrderForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Wiring follows InitializeComponent because the WithEvents control fields are Nothing
        ' before it creates them, and AddHandler would then fail.
        AddHandler Me.Load, AddressOf OrderForm_Load
        AddHandler Me.KeyDown, AddressOf OrderForm_KeyDown
        AddHandler ContentBox.KeyDown, AddressOf ContentBox_KeyDown
        AddHandler DateBox.KeyDown, AddressOf DateBox_KeyDown
        AddHandler CommandNameBox.KeyDown, AddressOf CommandNameBox_KeyDown
        AddHandler AddButton.Click, AddressOf AddButton_Click
        AddHandler CustomerNameLabel.KeyDown, AddressOf CustomerNameLabel_KeyDown
        AddHandler Txt_TenKH.KeyDown, AddressOf Txt_TenKH_KeyDown
        AddHandler CommandCodeBox.KeyDown, AddressOf CommandCodeBox_KeyDown
        AddHandler CustomerLookup.KeyDown, AddressOf CustomerLookup_KeyDown
    End Sub
End Class
