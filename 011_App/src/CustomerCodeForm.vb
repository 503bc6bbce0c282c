Partial Public Class CustomerCodeForm

    ''' <summary>
    ''' Handlers are attached after InitializeComponent because the controls are Nothing before it.
    ''' Adding Handles clauses as well would fire each handler twice.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf CustomerCodeForm_Load
        AddHandler TxtMaSoDen_2.KeyDown, AddressOf TxtMaSoDen_2_KeyDown
        AddHandler CmdLayMaKH.Click, AddressOf CmdLayMaKH_Click
        AddHandler CmdCapNhatMaKH.Click, AddressOf CmdCapNhatMaKH_Click
        AddHandler TxtMaSoDen_1.KeyDown, AddressOf TxtMaSoDen_1_KeyDown
        AddHandler Cbo_KieuLayMa.KeyDown, AddressOf Cbo_KieuLayMa_KeyDown
        AddHandler Button1.Click, AddressOf Button1_Click
        AddHandler _txtTenkh.KeyDown, AddressOf txtTenkh_KeyDown
        AddHandler txtNvCai.KeyDown, AddressOf txtNvCai_KeyDown
        AddHandler _txtCaiMoiNangCap.KeyDown, AddressOf txtCaiMoiNangCap_KeyDown
    End Sub

End Class
