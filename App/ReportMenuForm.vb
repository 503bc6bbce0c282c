Imports Infragistics.Win.UltraWinGrid
Imports ADODB
Imports System.Runtime.InteropServices
Imports DevExpress.XtraPrinting

Public NotInheritable Class ReportMenuForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set on load and used only to build the header.
    ''' </summary>
    Private strModule As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' HelpButton exists only once InitializeComponent has run, so this wiring must stay after
        ' that call.
        AddHandler Load, AddressOf ReportMenuForm_Load
        AddHandler HelpButton.Click, AddressOf HelpButton_Click
        AddHandler NavBar.LinkClicked, AddressOf NavBar_LinkClicked
        ' This runs once while the form is built, so the links match f_L_Menu as it is at that
        ' moment.
        MirrorMenu()
    End Sub

    ''' <summary>
    ''' Each link does what the main window's item of the same name does, and is enabled as it is.
    ''' </summary>
    Private Sub MirrorMenu()
        ' Sixteen links are paired here. Group one numbers its items from zero to six, and the
        ' other groups start at one.
        Dim m = f_L_Menu
        MenuForms.Mirror(GroupOneItemZero, m.Bar_Soketoan_01)
        MenuForms.Mirror(GroupOneItemOne, m.Bar_Soketoan_02)
        MenuForms.Mirror(GroupOneItemTwo, m.Bar_Soketoan_03)
        MenuForms.Mirror(GroupOneItemThree, m.Bar_Soketoan_04)
        MenuForms.Mirror(GroupOneItemFour, m.Bar_Soketoan_05)
        MenuForms.Mirror(GroupOneItemFive, m.Bar_Soketoan_06)
        MenuForms.Mirror(GroupOneItemSix, m.Bar_Soketoan_07)
        MenuForms.Mirror(GroupTwoItemOne, m.Bar_SoCongNo_dt_01)
        MenuForms.Mirror(GroupTwoItemTwo, m.Bar_SoCongNo_dt_02)
        MenuForms.Mirror(GroupTwoItemThree, m.Bar_SoCongNo_dt_03)
        MenuForms.Mirror(GroupTwoItemFour, m.Bar_SoCongNo_dt_04)
        MenuForms.Mirror(GroupThreeItemOne, m.Bar_So_ktdm_01)
        MenuForms.Mirror(GroupFourItemOne, m.Bar_BCTC_01)
        MenuForms.Mirror(GroupFourItemTwo, m.Bar_BCTC_02)
        MenuForms.Mirror(GroupFiveItemOne, m.Bar_Thue_01)
        MenuForms.Mirror(GroupFiveItemTwo, m.Bar_Thue_02)
    End Sub

    ''' <summary>
    ''' The header names the reports' company and period.
    ''' </summary>
    Private Sub ReportMenuForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        strModule = "Báo cáo"
        ' The period shows as a two-digit month, a slash and a four-digit year.
        HeaderLabel.Text = strModule & " - " & MenuForms.CompanyName() & " - " & Format(G.Von_bang_ngay, "MM/yyyy")
    End Sub

    Private Sub NavBar_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs)
        ' The clicked link's item is handed to MenuForms.Run, which acts on the item that Mirror
        ' matched to it.
        MenuForms.Run(e.Link.Item)
    End Sub

    Private Sub HelpButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The message tells the user that greyed links are not yet available, and the form's own
        ' text is used as the title.
        MsgBox("Chọn một sổ hoặc báo cáo để mở; mục hiện mờ chưa có trong chương trình.", MsgBoxStyle.Information, Me.Text)
    End Sub

End Class
