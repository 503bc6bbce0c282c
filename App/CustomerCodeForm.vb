' Collects customer and installer details, reads a machine identifier by one of four methods, and
' shows the combined text for the customer. The shared license string is loaded into the first
' code box when the form opens. When the user updates it, the string is replaced by both code
' boxes joined together. All handlers are wired in the constructor after the designer controls
' exist.
Partial Public Class CustomerCodeForm

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent, because the designer controls do
        ' not exist before it runs.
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

    Private Sub CustomerCodeForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Index 0 falls through to the Case Else branch of CmdLayMaKH_Click, so the native
        ' hardware id is the default.
        Cbo_KieuLayMa.SelectedIndex = 0
        _txtCaiMoiNangCap.SelectedIndex = 0
        ' Only the first box receives the saved value, so a code that was split across both boxes
        ' comes back whole in TxtMaSoDen_1.
        TxtMaSoDen_1.Text = AppConfig.LicenseText
    End Sub

    ''' <summary>
    ''' Reads this machine's id by the kind chosen in Cbo_KieuLayMa and gathers it with the
    ''' customer's details into _txtAllThongTin.
    ''' </summary>
    Private Sub CmdLayMaKH_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim ma As String
        ' Case Else also covers index 0 and a box with nothing selected (-1).
        Select Case Cbo_KieuLayMa.SelectedIndex
            Case 1
                ma = MachineId.GetMachineID()
            Case 2
                ma = DiskSerialNative.GetSerialNumber(0)
            Case 3
                ma = HardwareIdExtractor.GetCPUID(1)
            Case Else
                ' A buffer of 64 spaces is passed along with its length so the native call can
                ' write into it.
                Dim buf As String = Space(64)
                LicenseNative.GetHardwareId(True, True, True, True, buf, 64)
                ma = buf
        End Select
        ' Strips embedded null characters and surrounding spaces, such as padding left in the
        ' 64-character buffer.
        Txtmadi.Text = Trim(Replace(ma, Chr(0), ""))
        _txtAllThongTin.Text = "Khách hàng: " & _txtTenkh.Text & vbCrLf & "Nhân viên cài: " & txtNvCai.Text & vbCrLf & _
            _txtCaiMoiNangCap.Text & ": " & Cbo_KieuLayMa.Text & vbCrLf & "Mã KH: " & Txtmadi.Text
    End Sub

    Private Sub CmdCapNhatMaKH_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Each part is trimmed before joining, so " AB " and "12" give "AB12"; two blank boxes
        ' give "" and trigger the warning.
        Dim ma As String = Trim(TxtMaSoDen_1.Text) & Trim(TxtMaSoDen_2.Text)
        If ma = "" Then MsgBox("Chưa nhập mã số đến.", MsgBoxStyle.Exclamation) : TxtMaSoDen_1.Focus() : Exit Sub
        ' Stored in the shared field, which CustomerCodeForm_Load reads back the next time the
        ' form loads.
        AppConfig.LicenseText = ma
        MsgBox("Đã cập nhật mã KH.", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Hands on to the choice of server and database.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The form is hidden rather than closed, so this instance and its entered values stay
        ' alive.
        Me.Hide()
        ServerSelectDialog.Show()
    End Sub

    Private Sub TxtMaSoDen_1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Enter moves focus to the next control by sending a Tab keystroke; the other KeyDown
        ' handlers below do the same.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub TxtMaSoDen_2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub Cbo_KieuLayMa_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub txtTenkh_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub txtNvCai_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub txtCaiMoiNangCap_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

End Class
