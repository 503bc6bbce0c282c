''' <summary>
''' Navigation groups, stage combo and Dispose are declared in the designer partial.
''' </summary>
Public NotInheritable Class StageNavigationForm

    ''' <summary>
    ''' Shows a side panel of grouped links that copy main-menu items, arranged by working stage.
    ''' The constructor wires the handlers and mirrors the items once. Load shows the working month
    ''' and selects the first stage, whose handler sets the mode label and folds the groups. A
    ''' clicked link's item goes to MenuForms.Run.
    ''' </summary>
    Private currentValue As String

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached here instead of with Handles clauses, so adding one a second time
        ' would make it run twice.
        AddHandler Me.Load, AddressOf StageNavigationForm_Load
        AddHandler StageCombo.SelectedIndexChanged, AddressOf StageCombo_SelectedIndexChanged
        AddHandler NavBar.LinkClicked, AddressOf NavBar_LinkClicked
        AddHandler HelpButton.Click, AddressOf HelpButton_Click
        ' Mirroring runs once, in the constructor before Load, so the links take the menu's state
        ' from when this form is created.
        MirrorMenu()
    End Sub

    ''' <summary>
    ''' Each link does what the main window's item of the same name does, and is enabled as it is.
    ''' </summary>
    Private Sub MirrorMenu()
        ' Each call pairs this form's link, the first argument, with the main menu's bar item, the
        ' second.
        Dim m = f_L_Menu
        MenuForms.Mirror(G1_01, m.Bar_dm_chung_01)
        MenuForms.Mirror(Group1Item02, m.Bar_dm_chung_02)
        MenuForms.Mirror(Group1Item03, m.Bar_dm_cn_01)
        MenuForms.Mirror(Group1Item04, m.Bar_dm_cn_03)
        MenuForms.Mirror(Group1Item07, m.Bar_dm_hh_01)
        MenuForms.Mirror(Group1Item08, m.Bar_dm_hh_03)
        MenuForms.Mirror(Group1Item09, m.Bar_dm_cp_01)
        MenuForms.Mirror(Group2Item01, m.Bar_NhapPs_01)
        MenuForms.Mirror(G2_02, m.Bar_NhapPs_02)
        MenuForms.Mirror(Group2Item03, m.Bar_NhapPs_03)
        MenuForms.Mirror(Group2Item04, m.Bar_NhapPs_04)
        MenuForms.Mirror(G2_05, m.Bar_Nhap_PT_HD)
        MenuForms.Mirror(Group2Item06, m.Bar_Nhap_PC)
        MenuForms.Mirror(Group4Item01, m.Bar_xlct_01_01)
        MenuForms.Mirror(Group4Item02, m.Bar_xlct_01_02)
        MenuForms.Mirror(Group4Item03, m.Bar_xlct_02_01)
        MenuForms.Mirror(Group4Item04, m.Bar_xlct_02_02)
        MenuForms.Mirror(G4_05, m.Bar_xlct_04_03)
        MenuForms.Mirror(Group3Item01, m.Bar_Soketoan_01)
        MenuForms.Mirror(Group3Item02, m.Bar_Soketoan_02)
        MenuForms.Mirror(Group3Item03, m.Bar_SoCongNo_dt_01)
    End Sub

    Private Sub StageNavigationForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        txt_Thang.Text = Format(G.Von_bang_ngay, "MM/yyyy")
        ' Setting index 0 raises SelectedIndexChanged when the combo starts with no selection, so
        ' the first stage's group is unfolded on open.
        StageCombo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The chosen stage becomes the mode shown, unfolds its group and folds the others.
    ''' </summary>
    Private Sub StageCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        currentValue = StageCombo.Text
        ModeLabel.Text = currentValue
        MenuForms.ShowStage(NavBar, StageCombo.SelectedIndex)
    End Sub

    Private Sub NavBar_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs)
        MenuForms.Run(e.Link.Item)
    End Sub

    Private Sub HelpButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        MsgBox("Chọn giai đoạn làm việc để mở nhóm chức năng của nó." & vbCrLf & "Chức năng hiện mờ chưa có trong chương trình.", MsgBoxStyle.Information, Me.Text)
    End Sub

End Class
