Public NotInheritable Class TabbedNavigationForm

#Region "Constructor Methods"
    ''' <summary>
    ''' Controls, including the explorer bar, exist only after InitializeComponent.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        AddHandler NavigationExplorerBar.ItemClick, AddressOf NavigationExplorerBar_ItemClick
        Dim m = f_L_Menu
        MenuForms.FillExplorer(NavigationExplorerBar, m.Bar_HeThongDanhMuc, m.Bar_NhapPs, m.Bar_SoSach, m.Bar_BCTC, m.Bar_Thue, m.Bar_luong_tscd, m.Bar_xlct, m.Bar_phanquyen, m.Bar_BaoTriHeThong, m.Bar_CongCuTienIch, m.Bar_Help)
    End Sub
#End Region

    ''' <summary>
    ''' The explorer bar lists, menu by menu of the main window, the functions that are in the
    ''' program; an item opens its form.
    ''' </summary>
    Private Sub NavigationExplorerBar_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs)
        MenuForms.Run(e.Item)
    End Sub

End Class
