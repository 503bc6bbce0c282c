Imports VBoxClass
Imports VBoxClass.Ham_Dung_Chung
Imports CDTD.ClassProcedure
Imports CDTD.ClassQueryString
Imports System.Data.SqlClient
''' <summary>
''' A navigation form whose links stand in for items of the main window's menu. The constructor
''' builds the controls, attaches the load, help and link-click handlers, then pairs each listed
''' link with a menu item through MenuForms.Mirror. Clicks are later handed to MenuForms.Run with
''' the clicked item, so both pairing and running go through MenuForms. The title is filled in on
''' load.
''' </summary>
Public Class MainMenuForm2

    Public Sub New()
        InitializeComponent()
        ' Attached after InitializeComponent creates HelpButton; before that it is Nothing.
        AddHandler MyBase.Load, AddressOf MainMenuForm2_Load
        AddHandler HelpButton.Click, AddressOf HelpButton_Click
        AddHandler NavBarControl1.LinkClicked, AddressOf NavBarControl1_LinkClicked
        ' Runs last, since the Group items it pairs exist only after InitializeComponent.
        MirrorMenu()
    End Sub

    ''' <summary>
    ''' Each link does what the main window's item of the same name does, and is enabled as it is.
    ''' </summary>
    Private Sub MirrorMenu()
        ' The main menu is read once for all pairings; each line ties one link to one menu item,
        ' so a new link needs its own line here.
        Dim m = f_L_Menu
        MenuForms.Mirror(Group1Item1, m.Bar_tscd_01)
        MenuForms.Mirror(Group1Item2, m.Bar_tscd_02)
        MenuForms.Mirror(Group1Item3, m.Bar_tscd_03)
        MenuForms.Mirror(Group1Item4, m.Bar_tscd_04)
        MenuForms.Mirror(Group1Item5, m.Bar_cpcpb_01)
        MenuForms.Mirror(Group1Item6, m.Bar_cpcpb_02)
        MenuForms.Mirror(Group1Item7, m.Bar_cpcpb_03)
        MenuForms.Mirror(Group1Item8, m.Bar_cpcpb_04)
        MenuForms.Mirror(Group1Item9, m.Bar_cpcpb_05)
        MenuForms.Mirror(Group2Item1, m.Bar_luong_tv_01)
        MenuForms.Mirror(Group2Item2, m.Bar_luong_tv_02)
        MenuForms.Mirror(Group2Item3, m.Bar_luong_tv_03)
        MenuForms.Mirror(Group2Item4, m.Bar_luong_tv_04)
        MenuForms.Mirror(Group2Item5, m.Bar_luong_tv_05)
        MenuForms.Mirror(Group2Item6, m.Bar_luong_vp_01)
        MenuForms.Mirror(Group4Item1, m.Bar_xlct_01_01)
        MenuForms.Mirror(Group4Item2, m.Bar_xlct_01_02)
        MenuForms.Mirror(Group4Item3, m.Bar_xlct_02_01)
        MenuForms.Mirror(Group4Item4, m.Bar_xlct_02_02)
        MenuForms.Mirror(Group4Item5, m.Bar_xlct_02_03)
        MenuForms.Mirror(Group3Item1, m.Bar_phanquyen_02)
        MenuForms.Mirror(Group3Item2, m.BarButtonItem194)
    End Sub

    ''' <summary>
    ''' The title names the company and the database in use.
    ''' </summary>
    Private Sub MainMenuForm2_Load(ByVal sender As Object, ByVal e As EventArgs)
        LabelControl1.Text = "Thực đơn chính - " & MenuForms.CompanyName() & " (" & ConnectionStrings.DatabaseName & ")"
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs)
        ' For the listed links, e.Link.Item is the same object given to Mirror, so Run receives a
        ' paired item.
        MenuForms.Run(e.Link.Item)
    End Sub

    Private Sub HelpButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Tells the user to pick a function from the groups and that dimmed functions are not yet
        ' in the program; the form's own caption titles the box.
        MsgBox("Chọn một chức năng trong các nhóm để mở." & vbCrLf & "Chức năng hiện mờ chưa có trong chương trình.", MsgBoxStyle.Information, Me.Text)
    End Sub

End Class
