' Shows a side menu that repeats chosen items of the main window's menu and groups them by stage
' of the accounting process. The constructor wires the handlers and mirrors the items once
' InitializeComponent has built them. Loading then fills the header fields and selects the first
' stage, which goes through the stage handler to unfold its group. A clicked link is handed to
' MenuForms.Run, so it acts as its mirrored main-menu item.
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar
Imports System.Data.SqlClient

Public NotInheritable Class NavigationMenuForm
    Private StrTemp As String

    Public Sub New()
        InitializeComponent()
        AddHandler CmdHelp.Click, AddressOf CmdHelp_Click
        AddHandler Me.Load, AddressOf NavigationMenuForm_Load
        AddHandler CboGiaidoan.SelectedIndexChanged, AddressOf CboGiaidoan_SelectedIndexChanged
        AddHandler NavBarControl.LinkClicked, AddressOf NavBarControl_LinkClicked
        ' Runs after InitializeComponent so that every nav item passed to MenuForms.Mirror already
        ' exists.
        MirrorMenu()
    End Sub

    ''' <summary>
    ''' Each link does what the main window's item of the same name does, and is enabled as it is.
    ''' </summary>
    Private Sub MirrorMenu()
        Dim m = f_L_Menu
        MenuForms.Mirror(NavItemG101, m.Bar_dm_chung_01)
        MenuForms.Mirror(NavItemG102, m.Bar_dm_cn_01)
        MenuForms.Mirror(NavItemG103, m.Bar_dm_hh_01)
        MenuForms.Mirror(NavItemG104, m.Bar_dm_cp_01)
        MenuForms.Mirror(NavItemG201, m.Bar_NhapPs_01)
        MenuForms.Mirror(NavItemG202, m.Bar_NhapPs_02)
        MenuForms.Mirror(NavItemG203, m.Bar_NhapPs_03)
        MenuForms.Mirror(NavItemG204, m.Bar_NhapPs_04)
        MenuForms.Mirror(NavItemG205, m.Bar_NhapPs_05)
        MenuForms.Mirror(NavItemG206, m.Bar_Nhap_PC)
        MenuForms.Mirror(NavItemG401, m.Bar_xlct_01_01)
        MenuForms.Mirror(NavItemG402, m.Bar_xlct_01_02)
        MenuForms.Mirror(NavItemG403, m.Bar_xlct_02_01)
        MenuForms.Mirror(NavItemG404, m.Bar_xlct_02_02)
        MenuForms.Mirror(NavItemG405, m.Bar_BCTC_01)
        MenuForms.Mirror(NavItemG406, m.Bar_BCTC_02)
        MenuForms.Mirror(NavItemG407, m.Bar_Thue_01)
    End Sub

    ''' <summary>
    ''' The working month, the accounting regime (setting CheDoKeToan) and the database; the
    ''' first stage opened.
    ''' </summary>
    Private Sub NavigationMenuForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        TxtThang.Text = Format(G.Von_bang_ngay, "MM/yyyy")
        TxtChedoKt.Text = CStr(MenuForms.Scalar("SELECT Gia_Tri FROM HT_ThietLap WHERE Ma_Thiet_Lap = @p0", "CheDoKeToan"))
        LabelControl6.Text = ConnectionStrings.DatabaseName
        ' The constructor attaches the SelectedIndexChanged handler, so changing the index here
        ' unfolds the first stage's group without a separate call.
        CboGiaidoan.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The chosen stage unfolds its group of functions and folds the others.
    ''' </summary>
    Private Sub CboGiaidoan_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        MenuForms.ShowStage(NavBarControl, CboGiaidoan.SelectedIndex)
    End Sub

    Private Sub NavBarControl_LinkClicked(ByVal sender As Object, ByVal e As NavBarLinkEventArgs)
        ' Passes the item behind the clicked link, which is the object that MirrorMenu tied to a
        ' main-menu item.
        MenuForms.Run(e.Link.Item)
    End Sub

    Private Sub CmdHelp_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The help text is rebuilt in StrTemp on each click and shown with the form's caption as
        ' its title.
        StrTemp = "Chọn giai đoạn của quy trình kế toán để mở nhóm chức năng của nó." & vbCrLf & "Chức năng hiện mờ chưa có trong chương trình."
        MsgBox(StrTemp, MsgBoxStyle.Information, Me.Text)
    End Sub
End Class
