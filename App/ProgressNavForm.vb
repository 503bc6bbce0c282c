Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public NotInheritable Class ProgressNavForm
    ''' <summary>
    ''' Not read or written by any code in this form.
    ''' </summary>
    Dim rpt As String

    ''' <summary>
    ''' Tells the debugger to step over this constructor.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Load fires once, just before the form is first displayed.
        AddHandler Load, AddressOf ProgressNavForm_Load
    End Sub

    ''' <summary>
    ''' The working month, the accounting regime (setting CheDoKeToan), the first stage opened; each link
    ''' does what the main window's item does, enabled as it is.
    ''' </summary>
    Private Sub ProgressNavForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        Dim m = f_L_Menu
        ' Each tuple pairs a nav-bar link with the menu item it stands for, so a new link stays
        ' unwired until its pair is added here.
        For Each p In {(G1_01, m.Bar_dm_chung_01), (G1_02, m.Bar_dm_chung_02), (G1_03, m.Bar_dm_chung_03), (G1_04, m.Bar_dm_chung_04), (G1_05, m.Bar_dm_cn_01),
                       (G1_06, m.Bar_dm_cn_02), (G1_07, m.Bar_dm_cn_03), (G1_08, m.Bar_dm_hh_01), (G1_09, m.Bar_dm_hh_02), (G1_10, m.Bar_dm_hh_03), (G1_11, m.Bar_dm_cp_01),
                       (G2_01, m.Bar_NhapPs_01), (G2_02, m.Bar_NhapPs_02), (G2_03, m.Bar_NhapPs_03), (G2_04, m.Bar_NhapPs_04), (G2_05, m.Bar_NhapPs_05), (G2_06, m.Bar_Nhap_PC),
                       (G3_01, m.Bar_xlct_01_01), (G3_02, m.Bar_xlct_01_02), (G3_03, m.Bar_xlct_02_01),
                       (G4_01, m.Bar_Soketoan_01), (G4_02, m.Bar_Soketoan_02), (G4_03, m.Bar_Soketoan_03), (G4_04, m.Bar_Soketoan_04), (G4_05, m.Bar_BCTC_01), (G4_06, m.Bar_BCTC_02)}
            MenuForms.Mirror(p.Item1, p.Item2)
        Next
        ' Shows only the month and four-digit year of the working date, for example "07/" followed
        ' by the year.
        txt_Thang.Text = Format(G.Von_bang_ngay, "MM/yyyy")
        ' The string "CheDoKeToan" is bound to @p0 as the setting code to look up.
        TxtChedoKT.Text = CStr(MenuForms.Scalar("SELECT Gia_Tri FROM HT_ThietLap WHERE Ma_Thiet_Lap = @p0", "CheDoKeToan"))
        ' Runs after the links are wired; changing the index raises SelectedIndexChanged, which
        ' shows the first stage's group.
        CboGiaidoan.SelectedIndex = 0
    End Sub

    Private Sub CboGiaidoan_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CboGiaidoan.SelectedIndexChanged
        ' The combo's item order must match the stage order ShowStage expects, because the raw
        ' index is passed through.
        MenuForms.ShowStage(NavBarControl1, CboGiaidoan.SelectedIndex)
    End Sub

    Private Sub NavBarControl1_LinkClicked(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavBarControl1.LinkClicked
        ' Clicking a link runs the item it was wired to in Load.
        MenuForms.Run(e.Link.Item)
    End Sub

    Private Sub CmdHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdHelp.Click
        ' The caption is the form's own title.
        MsgBox("Chọn giai đoạn của quy trình kế toán để mở nhóm chức năng của nó." & vbCrLf & "Chức năng hiện mờ chưa có trong chương trình.", MsgBoxStyle.Information, Text)
    End Sub
End Class
