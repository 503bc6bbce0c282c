''' <summary>
''' A production-order entry form. Loading it fills the customer lookup and sets the date box from
''' G.Von_bang_ngay, and Enter in most boxes is passed to AccEnterTab. Enter in the customer lookup
''' fills in the customer's name. The Add button checks the order code against Lenh_sx, inserts the
''' row, and clears the code, name and content boxes for the next order.
''' </summary>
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
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub

    Private Sub OrderForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(CustomerLookup, "SELECT Ma_kh, ten_kh FROM dmkh ORDER BY Ma_kh")
        DateBox.Text = AccDateText(G.Von_bang_ngay)
    End Sub

    Private Sub OrderForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub ContentBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub DateBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CommandNameBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CustomerNameLabel_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub Txt_TenKH_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CommandCodeBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>The customer chosen shows its name.</summary>
    Private Sub CustomerLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Only Enter gets past this line, so any other key returns before AccEnterTab and never
        ' reaches it here, unlike the other boxes.
        If e.KeyCode <> Keys.Enter Then Return
        Txt_TenKH.Text = VcText("SELECT ten_kh FROM dmkh WHERE Ma_kh = @p0", AccValue(CustomerLookup))
        AccEnterTab(e)
    End Sub

    ''' <summary>Adds the production order (Lenh_sx); an empty code or one already there is refused.</summary>
    Private Sub AddButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim code = CommandCodeBox.Text.Trim()
        ' AndAlso skips the Lenh_sx lookup when the code is empty. The form then refuses whenever
        ' CatFault returns a non-empty message.
        Dim fault = CatFault(code = "", code <> "" AndAlso CatHas("Lenh_sx", "Ma_lenh = @p0", code))
        If fault <> "" Then CatRefuse(fault) : CommandCodeBox.Focus() : Return
        Dim kh = AccValue(CustomerLookup)
        ' An empty customer is passed as Nothing rather than as an empty string.
        AccExec("INSERT INTO Lenh_sx (Ma_lenh, Ten_lenh, Ngay, Ma_kh, Noi_dung) VALUES (@p0, @p1, @p2, @p3, @p4)",
                code, CommandNameBox.Text.Trim(), CatDate(DateBox), If(kh = "", Nothing, kh), ContentBox.Text.Trim())
        ' The customer and date are left as they are, so the next order reuses them.
        CommandCodeBox.Text = "" : CommandNameBox.Text = "" : ContentBox.Text = ""
        CommandCodeBox.Focus()
    End Sub
End Class
