''' <summary>
''' A navigation panel of grouped links that stand in for items of the main window's menu. The
''' constructor wires the link-click and help handlers, then pairs each link with a menu item of
''' f_L_Menu through MenuForms.Mirror. A clicked link's item is passed to MenuForms.Run, and the
''' help button shows a fixed message.
''' </summary>
Public NotInheritable Class MainMenuForm

    ''' <summary>
    ''' Written only by the help handler, just before the message it holds is shown.
    ''' </summary>
    Dim chuoiTam As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' HelpButton shadows Form.HelpButton, so this wires the designer button.
        AddHandler HelpButton.Click, AddressOf HelpButton_Click
        AddHandler NavBarControl.LinkClicked, AddressOf NavBarControl_LinkClicked
        ' Runs after InitializeComponent, so the Group items it pairs already exist.
        MirrorMenu()
    End Sub

    ''' <summary>
    ''' Each link does what the main window's item of the same name does, and is enabled as it is.
    ''' </summary>
    Private Sub MirrorMenu()
        ' f_L_Menu is read once, so every pairing below refers to one object.
        Dim m = f_L_Menu
        MenuForms.Mirror(Group1Item1, m.Bar_NhapPs_01)
        MenuForms.Mirror(Group1Item2, m.Bar_NhapPs_02)
        MenuForms.Mirror(Group1Item3, m.Bar_Nhap_PT_HD)
        MenuForms.Mirror(Group1Item4, m.Bar_Nhap_PC)
        MenuForms.Mirror(Group1Item5, m.Bar_dm_chung_01)
        MenuForms.Mirror(Group1Item6, m.Bar_dm_cn_01)
        MenuForms.Mirror(Group1Item7, m.Bar_dm_hh_01)
        MenuForms.Mirror(Group1Item8, m.Bar_dm_hh_03)
        MenuForms.Mirror(Group1Item9, m.Bar_dm_chung_03)
        MenuForms.Mirror(Group1Item10, m.Bar_dm_cp_01)
        MenuForms.Mirror(Group2Item1, m.Bar_Soketoan_01)
        MenuForms.Mirror(Group2Item2, m.Bar_Soketoan_02)
        MenuForms.Mirror(Group2Item3, m.Bar_Soketoan_03)
        MenuForms.Mirror(Group2Item4, m.Bar_SoCongNo_dt_01)
        MenuForms.Mirror(Group2Item5, m.Bar_So_ktdm_01)
        MenuForms.Mirror(Group2Item6, m.Bar_So_ktdm_02)
        MenuForms.Mirror(Group4Item1, m.Bar_BCTC_01)
        MenuForms.Mirror(Group4Item2, m.Bar_BCTC_02)
        MenuForms.Mirror(Group4Item3, m.Bar_Thue_01)
        MenuForms.Mirror(Group4Item4, m.Bar_Thue_02)
        MenuForms.Mirror(Group3Item1, m.Bar_phanquyen_01)
        MenuForms.Mirror(Group3Item2, m.BarButtonItem210)
    End Sub

    Private Sub NavBarControl_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs)
        ' The clicked link's item is passed on, so the pairings from MirrorMenu decide what it
        ' does.
        MenuForms.Run(e.Link.Item)
    End Sub

    Private Sub HelpButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        chuoiTam = "Chọn một chức năng trong các nhóm để mở." & vbCrLf & "Chức năng hiện mờ chưa có trong chương trình."
        ' The box is titled with the form's own caption.
        MsgBox(chuoiTam, MsgBoxStyle.Information, Me.Text)
    End Sub
End Class
