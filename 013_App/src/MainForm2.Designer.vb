Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents B1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents B1MoNhapps As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1MoBravalia As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1MoKttk As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1MoKtdtpn As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1MoKtdm As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1MoKtdmkho As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1MoKtdmlo As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1MoKtcn As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1MoKthoadon As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1MoKtHd As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1MoKtcnCt As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1MoKtcnCtu As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1MoKtytcp As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1MoKtcp As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1MoKtcpCt As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1MoKtgtct As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1MoKttscd As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1MoKtcpcpb As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1MoKtdinhmuc As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B1MoKtlctg As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents XemSoDu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents XemSoDuKttk As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents XemSoDuKtdm As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents XemSoDuKtdmkho As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents XemSoDuKtdmlo As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents XemSoDuKtcn As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents XemSoDuKthoadon As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents XemSoDuKtHd As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents XemSoDuKtcnCt As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents XemSoDuKtcnCtu As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents XemSoDuKtgtct As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents B03Item01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item05 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item06 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item07 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item08 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item09 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item10 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item11 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item12 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item13 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item14 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item15 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item16 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B03Item17 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents B04Item01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04Item02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04Item03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04Item04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04Item05 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04Item06 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04Item07 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04Item08 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04Item09 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04Item10 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04Item11 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B04Item12 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B05 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents B05Item01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B05Item02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B05Item03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B05Item04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B05Item05 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B05Item06 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B06 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents B6Item01 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B6Item02 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B6Item03 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B6Item04 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B6Item05 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B6Item06 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B6Item07 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents B6Item08 As DevExpress.XtraBars.BarLargeButtonItem
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem4 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem5 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem6 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem7 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem8 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem9 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem10 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem11 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem15 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem12 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem13 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem14 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem17 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem18 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem16 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem19 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents BarDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarListItem1 As DevExpress.XtraBars.BarListItem
    Friend WithEvents BarSubItem3 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LblTenCongTy As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblSodongLocTongSodong As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDatabase As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNam As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtThang As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblMayTinh As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblCuaSoNhom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabBravalia As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents BravaliaGrid0 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents BravaliaGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents BravaliaGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents BravaliaGrid3 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents BravaliaGrid4 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents BravaliaGrid5 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents BravaliaGrid6 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents BravaliaGrid7 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents BravaliaGrid8 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents BravaliaGrid9 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents BravaliaGrid10 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents BravaliaGrid11 As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
