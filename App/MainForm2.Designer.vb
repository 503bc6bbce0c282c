Imports System.Data.SqlClient
Imports DevExpress.XtraBars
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BarManager1 = New BarManager(Me.components)
        Me.Bar1 = New Bar()
        Me.Bar2 = New Bar()
        Me.B1 = New BarSubItem()
        Me.B1MoNhapps = New BarLargeButtonItem()
        Me.B1MoBravalia = New BarLargeButtonItem()
        Me.B1MoKttk = New BarLargeButtonItem()
        Me.B1MoKtdtpn = New BarLargeButtonItem()
        Me.B1MoKtdm = New BarLargeButtonItem()
        Me.B1MoKtdmkho = New BarLargeButtonItem()
        Me.B1MoKtdmlo = New BarLargeButtonItem()
        Me.B1MoKtcn = New BarLargeButtonItem()
        Me.B1MoKthoadon = New BarLargeButtonItem()
        Me.B1MoKtHd = New BarLargeButtonItem()
        Me.B1MoKtcnCt = New BarLargeButtonItem()
        Me.B1MoKtcnCtu = New BarLargeButtonItem()
        Me.B1MoKtytcp = New BarLargeButtonItem()
        Me.B1MoKtcp = New BarLargeButtonItem()
        Me.B1MoKtcpCt = New BarLargeButtonItem()
        Me.B1MoKtgtct = New BarLargeButtonItem()
        Me.B1MoKttscd = New BarLargeButtonItem()
        Me.B1MoKtcpcpb = New BarLargeButtonItem()
        Me.B1MoKtdinhmuc = New BarLargeButtonItem()
        Me.B1MoKtlctg = New BarLargeButtonItem()
        Me.XemSoDu = New BarSubItem()
        Me.XemSoDuKttk = New BarLargeButtonItem()
        Me.XemSoDuKtdm = New BarLargeButtonItem()
        Me.XemSoDuKtdmkho = New BarLargeButtonItem()
        Me.XemSoDuKtdmlo = New BarLargeButtonItem()
        Me.XemSoDuKtcn = New BarLargeButtonItem()
        Me.XemSoDuKthoadon = New BarLargeButtonItem()
        Me.XemSoDuKtHd = New BarLargeButtonItem()
        Me.XemSoDuKtcnCt = New BarLargeButtonItem()
        Me.XemSoDuKtcnCtu = New BarLargeButtonItem()
        Me.XemSoDuKtgtct = New BarLargeButtonItem()
        Me.B03 = New BarSubItem()
        Me.B03Item01 = New BarLargeButtonItem()
        Me.B03Item02 = New BarLargeButtonItem()
        Me.B03Item03 = New BarLargeButtonItem()
        Me.B03Item04 = New BarLargeButtonItem()
        Me.B03Item05 = New BarLargeButtonItem()
        Me.B03Item06 = New BarLargeButtonItem()
        Me.B03Item07 = New BarLargeButtonItem()
        Me.B03Item08 = New BarLargeButtonItem()
        Me.B03Item09 = New BarLargeButtonItem()
        Me.B03Item10 = New BarLargeButtonItem()
        Me.B03Item11 = New BarLargeButtonItem()
        Me.B03Item12 = New BarLargeButtonItem()
        Me.B03Item13 = New BarLargeButtonItem()
        Me.B03Item14 = New BarLargeButtonItem()
        Me.B03Item15 = New BarLargeButtonItem()
        Me.B03Item16 = New BarLargeButtonItem()
        Me.B03Item17 = New BarLargeButtonItem()
        Me.B04 = New BarSubItem()
        Me.B04Item01 = New BarLargeButtonItem()
        Me.B04Item02 = New BarLargeButtonItem()
        Me.B04Item03 = New BarLargeButtonItem()
        Me.B04Item04 = New BarLargeButtonItem()
        Me.B04Item05 = New BarLargeButtonItem()
        Me.B04Item06 = New BarLargeButtonItem()
        Me.B04Item07 = New BarLargeButtonItem()
        Me.B04Item08 = New BarLargeButtonItem()
        Me.B04Item09 = New BarLargeButtonItem()
        Me.B04Item10 = New BarLargeButtonItem()
        Me.B04Item11 = New BarLargeButtonItem()
        Me.B04Item12 = New BarLargeButtonItem()
        Me.B05 = New BarSubItem()
        Me.B05Item01 = New BarLargeButtonItem()
        Me.B05Item02 = New BarLargeButtonItem()
        Me.B05Item03 = New BarLargeButtonItem()
        Me.B05Item04 = New BarLargeButtonItem()
        Me.B05Item05 = New BarLargeButtonItem()
        Me.B05Item06 = New BarLargeButtonItem()
        Me.B06 = New BarSubItem()
        Me.B6Item01 = New BarLargeButtonItem()
        Me.B6Item02 = New BarLargeButtonItem()
        Me.B6Item03 = New BarLargeButtonItem()
        Me.B6Item04 = New BarLargeButtonItem()
        Me.B6Item05 = New BarLargeButtonItem()
        Me.B6Item06 = New BarLargeButtonItem()
        Me.B6Item07 = New BarLargeButtonItem()
        Me.B6Item08 = New BarLargeButtonItem()
        Me.Bar3 = New Bar()
        Me.BarStaticItem1 = New BarStaticItem()
        Me.BarStaticItem2 = New BarStaticItem()
        Me.BarStaticItem3 = New BarStaticItem()
        Me.BarStaticItem4 = New BarStaticItem()
        Me.BarStaticItem5 = New BarStaticItem()
        Me.BarStaticItem6 = New BarStaticItem()
        Me.BarStaticItem7 = New BarStaticItem()
        Me.BarStaticItem8 = New BarStaticItem()
        Me.BarStaticItem9 = New BarStaticItem()
        Me.BarStaticItem10 = New BarStaticItem()
        Me.BarStaticItem11 = New BarStaticItem()
        Me.BarStaticItem15 = New BarStaticItem()
        Me.BarStaticItem12 = New BarStaticItem()
        Me.BarStaticItem13 = New BarStaticItem()
        Me.BarStaticItem14 = New BarStaticItem()
        Me.BarStaticItem17 = New BarStaticItem()
        Me.BarStaticItem18 = New BarStaticItem()
        Me.BarStaticItem16 = New BarStaticItem()
        Me.BarStaticItem19 = New BarStaticItem()
        Me.BarAndDockingController1 = New BarAndDockingController(Me.components)
        Me.BarDockControlTop = New BarDockControl()
        Me.BarDockControlBottom = New BarDockControl()
        Me.BarDockControlLeft = New BarDockControl()
        Me.BarDockControlRight = New BarDockControl()
        Me.BarListItem1 = New BarListItem()
        Me.BarSubItem3 = New BarSubItem()
        Me.BarButtonItem1 = New BarButtonItem()
        Me.BarButtonItem2 = New BarButtonItem()
        Me.LblTenCongTy = New DevExpress.XtraEditors.LabelControl()
        Me.LblSodongLocTongSodong = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtDatabase = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtNam = New DevExpress.XtraEditors.TextEdit()
        Me.TxtThang = New DevExpress.XtraEditors.TextEdit()
        Me.LblMayTinh = New DevExpress.XtraEditors.TextEdit()
        Me.LblCuaSoNhom = New DevExpress.XtraEditors.LabelControl()
        Me.TabBravalia = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.BravaliaGrid0 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.BravaliaGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.BravaliaGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.BravaliaGrid3 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.BravaliaGrid4 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.BravaliaGrid5 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.BravaliaGrid6 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.BravaliaGrid7 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.BravaliaGrid8 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.BravaliaGrid9 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.BravaliaGrid10 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.BravaliaGrid11 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.TabBravalia.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.UltraTabPageControl9.SuspendLayout()
        Me.UltraTabPageControl10.SuspendLayout()
        Me.UltraTabPageControl11.SuspendLayout()
        Me.UltraTabPageControl12.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New Bar() {Me.Bar1, Me.Bar2, Me.Bar3})
        Me.BarManager1.Controller = Me.BarAndDockingController1
        Me.BarManager1.DockControls.Add(Me.BarDockControlTop)
        Me.BarManager1.DockControls.Add(Me.BarDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.BarDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.BarDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar1
        '
        Me.Bar1.BarName = "Tools"
        Me.Bar1.AddItems(New BarItem() {Me.B03Item08, Me.B03Item13, Me.B03Item16, Me.B03Item17, Me.B05Item05})
        Me.Bar1.Text = "Công cụ"
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.AddItems(New BarItem() {Me.B1, Me.XemSoDu, Me.B03, Me.B05})
        Me.Bar2.Text = "Thực đơn"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.DockStyle = BarDockStyle.Bottom
        Me.Bar3.AddItems(New BarItem() {Me.BarStaticItem1})
        Me.Bar3.Text = "Trạng thái"
        Me.BarStaticItem1.Caption = "Sẵn sàng"
        '
        'B1
        '
        Me.B1.Caption = "Mở bảng"
        Me.B1.AddItems(New BarItem() {Me.B1MoNhapps, Me.B1MoBravalia, Me.B1MoKttk, Me.B1MoKtdtpn, Me.B1MoKtdm, Me.B1MoKtdmkho, Me.B1MoKtdmlo, Me.B1MoKtcn, Me.B1MoKthoadon, Me.B1MoKtHd, Me.B1MoKtcnCt, Me.B1MoKtcnCtu, Me.B1MoKtytcp, Me.B1MoKtcp, Me.B1MoKtcpCt, Me.B1MoKtgtct, Me.B1MoKttscd, Me.B1MoKtcpcpb, Me.B1MoKtdinhmuc, Me.B1MoKtlctg})
        Me.B1MoNhapps.Caption = "Nhập phát sinh"
        Me.B1MoBravalia.Caption = "Mở tất cả các bảng"
        Me.B1MoKttk.Caption = "Tài khoản"
        Me.B1MoKtdtpn.Caption = "Đối tượng pháp nhân"
        Me.B1MoKtdm.Caption = "Vật tư hàng hóa"
        Me.B1MoKtdmkho.Caption = "Kho"
        Me.B1MoKtdmlo.Caption = "Lô hàng"
        Me.B1MoKtcn.Caption = "Công nợ"
        Me.B1MoKthoadon.Caption = "Hóa đơn"
        Me.B1MoKtHd.Caption = "Hợp đồng"
        Me.B1MoKtcnCt.Caption = "Công nợ chi tiết"
        Me.B1MoKtcnCtu.Caption = "Công nợ theo chứng từ"
        Me.B1MoKtytcp.Caption = "Yếu tố chi phí"
        Me.B1MoKtcp.Caption = "Chi phí"
        Me.B1MoKtcpCt.Caption = "Chi phí chi tiết"
        Me.B1MoKtgtct.Caption = "Giá thành công trình"
        Me.B1MoKttscd.Caption = "Tài sản cố định"
        Me.B1MoKtcpcpb.Caption = "Chi phí chờ phân bổ"
        Me.B1MoKtdinhmuc.Caption = "Định mức"
        Me.B1MoKtlctg.Caption = "Loại chứng từ gốc"
        '
        'XemSoDu
        '
        Me.XemSoDu.Caption = "Xem số dư"
        Me.XemSoDu.AddItems(New BarItem() {Me.XemSoDuKttk, Me.XemSoDuKtdm, Me.XemSoDuKtdmkho, Me.XemSoDuKtdmlo, Me.XemSoDuKtcn, Me.XemSoDuKthoadon, Me.XemSoDuKtHd, Me.XemSoDuKtcnCt, Me.XemSoDuKtcnCtu, Me.XemSoDuKtgtct})
        Me.XemSoDuKttk.Caption = "Tài khoản"
        Me.XemSoDuKtdm.Caption = "Vật tư hàng hóa"
        Me.XemSoDuKtdmkho.Caption = "Kho"
        Me.XemSoDuKtdmlo.Caption = "Lô hàng"
        Me.XemSoDuKtcn.Caption = "Công nợ"
        Me.XemSoDuKthoadon.Caption = "Hóa đơn"
        Me.XemSoDuKtHd.Caption = "Hợp đồng"
        Me.XemSoDuKtcnCt.Caption = "Công nợ chi tiết"
        Me.XemSoDuKtcnCtu.Caption = "Công nợ theo chứng từ"
        Me.XemSoDuKtgtct.Caption = "Giá thành công trình"
        '
        'B03
        '
        Me.B03.Caption = "Dữ liệu"
        Me.B03.AddItems(New BarItem() {Me.B03Item08, Me.B03Item09, Me.B03Item13, Me.B03Item16, Me.B03Item17})
        Me.B03Item08.Caption = "Ghi"
        Me.B03Item09.Caption = "Hủy sửa"
        Me.B03Item13.Caption = "Thêm dòng"
        Me.B03Item16.Caption = "Xóa dòng"
        Me.B03Item17.Caption = "Làm mới"
        '
        'B05
        '
        Me.B05.Caption = "Cửa sổ"
        Me.B05.AddItems(New BarItem() {Me.B05Item05, Me.B05Item06})
        Me.B05Item05.Caption = "Đóng bảng"
        Me.B05Item06.Caption = "Đóng tất cả các bảng"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.LblTenCongTy)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.TxtDatabase)
        Me.GroupControl1.Controls.Add(Me.LabelControl6)
        Me.GroupControl1.Controls.Add(Me.TxtThang)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.TxtNam)
        Me.GroupControl1.Controls.Add(Me.LblMayTinh)
        Me.GroupControl1.Controls.Add(Me.LblCuaSoNhom)
        Me.GroupControl1.Controls.Add(Me.LblSodongLocTongSodong)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(900, 76)
        Me.GroupControl1.Text = "Thông tin"
        '
        'LblTenCongTy
        '
        Me.LblTenCongTy.Location = New System.Drawing.Point(10, 22)
        Me.LblTenCongTy.Name = "LblTenCongTy"
        Me.LblTenCongTy.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(10, 50)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Text = "Cơ sở dữ liệu:"
        '
        'TxtDatabase
        '
        Me.TxtDatabase.Location = New System.Drawing.Point(100, 46)
        Me.TxtDatabase.Name = "TxtDatabase"
        Me.TxtDatabase.Size = New System.Drawing.Size(160, 20)
        Me.TxtDatabase.TabIndex = 0
        Me.TxtDatabase.ReadOnly = True
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(270, 50)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Text = "Tháng:"
        '
        'TxtThang
        '
        Me.TxtThang.Location = New System.Drawing.Point(320, 46)
        Me.TxtThang.Name = "TxtThang"
        Me.TxtThang.Size = New System.Drawing.Size(40, 20)
        Me.TxtThang.TabIndex = 1
        Me.TxtThang.ReadOnly = True
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(370, 50)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Text = "Năm:"
        '
        'TxtNam
        '
        Me.TxtNam.Location = New System.Drawing.Point(410, 46)
        Me.TxtNam.Name = "TxtNam"
        Me.TxtNam.Size = New System.Drawing.Size(50, 20)
        Me.TxtNam.TabIndex = 2
        Me.TxtNam.ReadOnly = True
        '
        'LblMayTinh
        '
        Me.LblMayTinh.Location = New System.Drawing.Point(470, 46)
        Me.LblMayTinh.Name = "LblMayTinh"
        Me.LblMayTinh.Size = New System.Drawing.Size(140, 20)
        Me.LblMayTinh.TabIndex = 3
        Me.LblMayTinh.ReadOnly = True
        '
        'LblCuaSoNhom
        '
        Me.LblCuaSoNhom.Location = New System.Drawing.Point(620, 22)
        Me.LblCuaSoNhom.Name = "LblCuaSoNhom"
        '
        'LblSodongLocTongSodong
        '
        Me.LblSodongLocTongSodong.Location = New System.Drawing.Point(620, 50)
        Me.LblSodongLocTongSodong.Name = "LblSodongLocTongSodong"
        '
        'UltraTabPageControl1, BravaliaGrid0
        '
        Me.UltraTabPageControl1.Controls.Add(Me.BravaliaGrid0)
        Me.UltraTabPageControl1.Text = "Bảng 1"
        Me.BravaliaGrid0.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'UltraTabPageControl2, BravaliaGrid1
        '
        Me.UltraTabPageControl2.Controls.Add(Me.BravaliaGrid1)
        Me.UltraTabPageControl2.Text = "Bảng 2"
        Me.BravaliaGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'UltraTabPageControl3, BravaliaGrid2
        '
        Me.UltraTabPageControl3.Controls.Add(Me.BravaliaGrid2)
        Me.UltraTabPageControl3.Text = "Bảng 3"
        Me.BravaliaGrid2.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'UltraTabPageControl4, BravaliaGrid3
        '
        Me.UltraTabPageControl4.Controls.Add(Me.BravaliaGrid3)
        Me.UltraTabPageControl4.Text = "Bảng 4"
        Me.BravaliaGrid3.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'UltraTabPageControl5, BravaliaGrid4
        '
        Me.UltraTabPageControl5.Controls.Add(Me.BravaliaGrid4)
        Me.UltraTabPageControl5.Text = "Bảng 5"
        Me.BravaliaGrid4.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'UltraTabPageControl6, BravaliaGrid5
        '
        Me.UltraTabPageControl6.Controls.Add(Me.BravaliaGrid5)
        Me.UltraTabPageControl6.Text = "Bảng 6"
        Me.BravaliaGrid5.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'UltraTabPageControl7, BravaliaGrid6
        '
        Me.UltraTabPageControl7.Controls.Add(Me.BravaliaGrid6)
        Me.UltraTabPageControl7.Text = "Bảng 7"
        Me.BravaliaGrid6.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'UltraTabPageControl8, BravaliaGrid7
        '
        Me.UltraTabPageControl8.Controls.Add(Me.BravaliaGrid7)
        Me.UltraTabPageControl8.Text = "Bảng 8"
        Me.BravaliaGrid7.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'UltraTabPageControl9, BravaliaGrid8
        '
        Me.UltraTabPageControl9.Controls.Add(Me.BravaliaGrid8)
        Me.UltraTabPageControl9.Text = "Bảng 9"
        Me.BravaliaGrid8.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'UltraTabPageControl10, BravaliaGrid9
        '
        Me.UltraTabPageControl10.Controls.Add(Me.BravaliaGrid9)
        Me.UltraTabPageControl10.Text = "Bảng 10"
        Me.BravaliaGrid9.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'UltraTabPageControl11, BravaliaGrid10
        '
        Me.UltraTabPageControl11.Controls.Add(Me.BravaliaGrid10)
        Me.UltraTabPageControl11.Text = "Bảng 11"
        Me.BravaliaGrid10.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'UltraTabPageControl12, BravaliaGrid11
        '
        Me.UltraTabPageControl12.Controls.Add(Me.BravaliaGrid11)
        Me.UltraTabPageControl12.Text = "Bảng 12"
        Me.BravaliaGrid11.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'TabBravalia
        '
        Me.TabBravalia.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabBravalia.Controls.Add(Me.UltraTabPageControl1)
        Me.TabBravalia.Controls.Add(Me.UltraTabPageControl2)
        Me.TabBravalia.Controls.Add(Me.UltraTabPageControl3)
        Me.TabBravalia.Controls.Add(Me.UltraTabPageControl4)
        Me.TabBravalia.Controls.Add(Me.UltraTabPageControl5)
        Me.TabBravalia.Controls.Add(Me.UltraTabPageControl6)
        Me.TabBravalia.Controls.Add(Me.UltraTabPageControl7)
        Me.TabBravalia.Controls.Add(Me.UltraTabPageControl8)
        Me.TabBravalia.Controls.Add(Me.UltraTabPageControl9)
        Me.TabBravalia.Controls.Add(Me.UltraTabPageControl10)
        Me.TabBravalia.Controls.Add(Me.UltraTabPageControl11)
        Me.TabBravalia.Controls.Add(Me.UltraTabPageControl12)
        Me.TabBravalia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabBravalia.Name = "TabBravalia"
        Me.TabBravalia.TabIndex = 1
        Me.BarDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        '
        'MainForm2
        '
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.TabBravalia)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.BarDockControlLeft)
        Me.Controls.Add(Me.BarDockControlRight)
        Me.Controls.Add(Me.BarDockControlBottom)
        Me.Controls.Add(Me.BarDockControlTop)
        Me.Name = "MainForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Giao diện bảng Bravalia"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.UltraTabPageControl12.ResumeLayout(False)
        Me.TabBravalia.ResumeLayout(False)
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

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
