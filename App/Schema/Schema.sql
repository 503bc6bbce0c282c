-- App's schema (T-SQL). Batches end at GO lines; App/Modules/DataSchema.vb runs them.
-- Shared modules: dbsys settings, auto-number counters, action log, settings, month list.
CREATE SCHEMA dbsys
GO
-- Edition and main-server settings that AllocationWorker reads. No row ships: the edition check stays in force.
CREATE TABLE dbsys.limit_system (limit_code nvarchar(50) NOT NULL PRIMARY KEY, limit_value nvarchar(255) NULL,
  Server_data nvarchar(128) NULL, DataBase_Current nvarchar(128) NULL, Username nvarchar(255) NULL,
  Password nvarchar(255) NULL, Database_List nvarchar(1000) NULL)
GO
CREATE TABLE AutoNumber (NameTable nvarchar(50) NOT NULL PRIMARY KEY, Key_Number int NOT NULL DEFAULT 0)
GO
CREATE TABLE BrariTor_DACID (ID int IDENTITY(1,1) PRIMARY KEY, Nam_So nvarchar(10) NULL, Ngay nvarchar(20) NULL,
  Gio nvarchar(20) NULL, Ma_CN nvarchar(10) NULL, Kieu int NULL, Noi_Dung nvarchar(255) NULL, User_ID nvarchar(50) NULL)
GO
CREATE TABLE HT_ThietLap (Ma_Thiet_Lap nvarchar(50) NOT NULL PRIMARY KEY, Gia_Tri nvarchar(255) NULL)
GO
CREATE TABLE BrariTor_Thang (Thang int NOT NULL PRIMARY KEY, Ten_Thang nvarchar(20) NOT NULL, Ten_Thang_KD nvarchar(20) NOT NULL)
GO
INSERT INTO BrariTor_Thang VALUES (1, N'Tháng 1', N'Thas 1')
INSERT INTO BrariTor_Thang VALUES (2, N'Tháng 2', N'Thas 2')
INSERT INTO BrariTor_Thang VALUES (3, N'Tháng 3', N'Thas 3')
INSERT INTO BrariTor_Thang VALUES (4, N'Tháng 4', N'Thas 4')
INSERT INTO BrariTor_Thang VALUES (5, N'Tháng 5', N'Thas 5')
INSERT INTO BrariTor_Thang VALUES (6, N'Tháng 6', N'Thas 6')
INSERT INTO BrariTor_Thang VALUES (7, N'Tháng 7', N'Thas 7')
INSERT INTO BrariTor_Thang VALUES (8, N'Tháng 8', N'Thas 8')
INSERT INTO BrariTor_Thang VALUES (9, N'Tháng 9', N'Thas 9')
INSERT INTO BrariTor_Thang VALUES (10, N'Tháng 10', N'Thas 10')
INSERT INTO BrariTor_Thang VALUES (11, N'Tháng 11', N'Thas 11')
INSERT INTO BrariTor_Thang VALUES (12, N'Tháng 12', N'Thas 12')
GO
-- LockPermissionForm: months locked, months open for correction, and their lists (one row per month, in order).
CREATE TABLE BrariTor_ThangDaoDong_Khoa (SoPhieu nvarchar(20) NOT NULL PRIMARY KEY, Nam_So int NOT NULL, Thang int NOT NULL,
  User_ID nvarchar(50) NULL, ACTIVE bit NOT NULL DEFAULT 1, Ngay_Tao datetime NOT NULL DEFAULT (GETDATE()))
GO
CREATE TABLE BrariTor_ThangDaoDong_Cho_Sua (SoPhieu nvarchar(20) NOT NULL PRIMARY KEY, Nam_So int NOT NULL, Thang int NOT NULL,
  User_ID nvarchar(50) NULL, ACTIVE bit NOT NULL DEFAULT 1, Ngay_Tao datetime NOT NULL DEFAULT (GETDATE()))
GO
CREATE PROCEDURE A27_ThangDaoDong_Khoa AS
SELECT t.Ten_Thang + CASE WHEN EXISTS (SELECT 1 FROM BrariTor_ThangDaoDong_Khoa k WHERE k.Thang = t.Thang AND k.Nam_So = YEAR(GETDATE()) AND k.ACTIVE = 1) THEN N' - Khóa' ELSE N'' END AS Ten_Thang,
  t.Ten_Thang_KD + CASE WHEN EXISTS (SELECT 1 FROM BrariTor_ThangDaoDong_Khoa k WHERE k.Thang = t.Thang AND k.Nam_So = YEAR(GETDATE()) AND k.ACTIVE = 1) THEN N' - Khoas' ELSE N'' END AS Ten_Thang_KD
FROM BrariTor_Thang t ORDER BY t.Thang
GO
CREATE PROCEDURE A27_ThangDaoDong_ChoSua AS
SELECT t.Ten_Thang + CASE WHEN EXISTS (SELECT 1 FROM BrariTor_ThangDaoDong_Cho_Sua k WHERE k.Thang = t.Thang AND k.Nam_So = YEAR(GETDATE()) AND k.ACTIVE = 1) THEN N' - Cho sửa' ELSE N'' END AS Ten_Thang,
  t.Ten_Thang_KD + CASE WHEN EXISTS (SELECT 1 FROM BrariTor_ThangDaoDong_Cho_Sua k WHERE k.Thang = t.Thang AND k.Nam_So = YEAR(GETDATE()) AND k.ACTIVE = 1) THEN N' - Cho suwar' ELSE N'' END AS Ten_Thang_KD
FROM BrariTor_Thang t ORDER BY t.Thang
GO
-- Catalogs: Load_Combo (ReportPrintForm9), ChargeReportForm, frmLapSoKeToan.
CREATE TABLE dmbp (Ma_tt nvarchar(20) NOT NULL PRIMARY KEY, Ma_tt_Ten nvarchar(255) NULL)
GO
CREATE TABLE Dmco (Madmco nvarchar(20) NOT NULL PRIMARY KEY, Ten_Dmco nvarchar(255) NULL)
GO
CREATE TABLE dmnv (Ma_nv nvarchar(20) NOT NULL PRIMARY KEY, Ho_va_Ten nvarchar(255) NULL, Ma_bp nvarchar(20) NULL)
GO
CREATE TABLE Vc_hop_dong (So_hop_dong nvarchar(30) NOT NULL PRIMARY KEY, Ma_kh nvarchar(20) NULL, Ngay_hop_dong datetime NULL, Gia_tri decimal(18, 2) NULL)
GO
CREATE TABLE dmct (ma_ct nvarchar(10) NOT NULL PRIMARY KEY, ten_ct nvarchar(255) NULL)
GO
CREATE TABLE tb_nh_thuong_mai (ma_nh_thuong_mai nvarchar(20) NOT NULL, ten_nh_thuong_mai nvarchar(255) NULL, hang_muc nvarchar(20) NOT NULL,
  PRIMARY KEY (hang_muc, ma_nh_thuong_mai))
GO
-- Companies and working databases (ReportSelectionForm2).
CREATE TABLE HT_CongTy (TenDVCS nvarchar(255) NULL, DBKeToan nvarchar(128) NULL)
GO
CREATE TABLE HT_CauHinh (DBNam nvarchar(128) NULL)
GO
INSERT INTO HT_CauHinh (DBNam) VALUES (DB_NAME())
GO
-- The year's salary vouchers; the view is those that ReportSelectionForm2 copies again.
CREATE TABLE Chungtu (Sohieu nvarchar(30) NULL, NgayHachToan datetime NULL, MaKHoan_Thu nvarchar(20) NULL, MaHTraNS nvarchar(20) NULL, MoneyPayment float NULL,
  MaTK nvarchar(20) NULL, MaTKDu nvarchar(20) NULL, Soluong float NULL, Dongia float NULL, Thanhtien float NULL, MaCP_Luong1 nvarchar(20) NULL, MaCP_Luong2 nvarchar(20) NULL,
  MaRate nvarchar(10) NULL, TKVang nvarchar(20) NULL, TyGia float NULL, Amount_No float NULL, Amount_Co float NULL, SoQd nvarchar(30) NULL, NgayQD datetime NULL,
  NguoiLap nvarchar(50) NULL, NgayLap datetime NULL, NguoiDuyet nvarchar(50) NULL, NgayDuyet datetime NULL)
GO
CREATE VIEW VW_UNG_LUONG_CHUNGTU AS SELECT * FROM Chungtu
GO
-- VoucherReversalForm: vouchers, their related vouchers and the lines of those; Mo_nguoc_* rebuild a period's links.
CREATE TABLE BP_CHUNG_TU (SC nvarchar(30) NOT NULL PRIMARY KEY, ma_ct nvarchar(10) NOT NULL, so_ct nvarchar(30) NULL, ngay_ct datetime NOT NULL,
  gio_ct nvarchar(10) NULL, mau_in nvarchar(20) NULL, kieu_in nvarchar(20) NULL, so_ct_goc nvarchar(30) NULL, ma_kho nvarchar(20) NULL,
  ma_qs nvarchar(20) NULL, ma_dt nvarchar(20) NULL)
GO
CREATE TABLE BP_CHUNG_TU_LQ (SC nvarchar(30) NOT NULL, ma_ct_lq nvarchar(10) NOT NULL, So_trang nvarchar(30) NOT NULL, Md_lq nvarchar(20) NULL)
GO
CREATE TABLE BP_BH_CHI_TIET (ID int IDENTITY(1,1) PRIMARY KEY, SC nvarchar(30) NOT NULL, Ma_ct_lq nvarchar(10) NOT NULL, So_trang_lq nvarchar(30) NOT NULL,
  Md_lq nvarchar(20) NULL, ma_vt nvarchar(30) NULL, ten_vt nvarchar(255) NULL, so_luong decimal(18, 3) NULL, don_gia decimal(18, 2) NULL, thanh_tien decimal(18, 2) NULL)
GO
CREATE PROCEDURE Lay_Danh_Muc_Nguoc @t_ngay datetime, @d_ngay datetime AS
SELECT ma_ct, ngay_ct, gio_ct, mau_in, kieu_in, so_ct, so_ct_goc, ma_kho, ma_qs, SC, ma_dt FROM BP_CHUNG_TU
WHERE DATEDIFF(day, @t_ngay, ngay_ct) >= 0 AND DATEDIFF(day, ngay_ct, @d_ngay) >= 0 ORDER BY ngay_ct, so_ct
GO
CREATE PROCEDURE Lay_Chi_tiet_Table @Ma_ct nvarchar(10), @SC nvarchar(30) AS
SELECT l.So_trang, l.ma_ct_lq, l.Md_lq FROM BP_CHUNG_TU_LQ l INNER JOIN BP_CHUNG_TU c ON c.SC = l.SC
WHERE l.SC = @SC AND c.ma_ct = @Ma_ct ORDER BY l.ma_ct_lq, l.So_trang
GO
CREATE PROCEDURE Lay_Chi_Tiet_Lien_Quan @SC nvarchar(30), @Ma_ct_lq nvarchar(10), @So_trang_lq nvarchar(30), @MD_lq nvarchar(20) AS
SELECT So_trang_lq, Ma_ct_lq, Md_lq, ma_vt, ten_vt, so_luong, don_gia, thanh_tien FROM BP_BH_CHI_TIET
WHERE SC = @SC AND Ma_ct_lq = @Ma_ct_lq AND So_trang_lq = @So_trang_lq AND ISNULL(Md_lq, '') = ISNULL(@MD_lq, '') ORDER BY ID
GO
CREATE PROCEDURE Lay_CHITIET_Replace_BAN_HANG_BP_BH_BAN_HANG @SC nvarchar(30), @Ma_ct_lq nvarchar(10), @So_trang_lq nvarchar(30), @MD_lq nvarchar(20), @Ma_ct nvarchar(10) AS
EXEC Lay_Chi_Tiet_Lien_Quan @SC = @SC, @Ma_ct_lq = @Ma_ct_lq, @So_trang_lq = @So_trang_lq, @MD_lq = @MD_lq
GO
CREATE PROCEDURE Lay_CHITIET_Replace_HOA_DON_BP_BH_HDBH @SC nvarchar(30), @Ma_ct_lq nvarchar(10), @So_trang_lq nvarchar(30), @MD_lq nvarchar(20), @Ma_ct nvarchar(10) AS
EXEC Lay_Chi_Tiet_Lien_Quan @SC = @SC, @Ma_ct_lq = @Ma_ct_lq, @So_trang_lq = @So_trang_lq, @MD_lq = @MD_lq
GO
CREATE PROCEDURE Lay_CHITIET_Replace_BAN_HANG_BP_BH_THANH_TOAN @SC nvarchar(30), @Ma_ct_lq nvarchar(10), @So_trang_lq nvarchar(30), @MD_lq nvarchar(20), @Ma_ct nvarchar(10) AS
EXEC Lay_Chi_Tiet_Lien_Quan @SC = @SC, @Ma_ct_lq = @Ma_ct_lq, @So_trang_lq = @So_trang_lq, @MD_lq = @MD_lq
GO
CREATE PROCEDURE Lay_CHITIET_Replace_MUA_HANG_BP_BH_DA_HANG @SC nvarchar(30), @Ma_ct_lq nvarchar(10), @So_trang_lq nvarchar(30), @MD_lq nvarchar(20), @Ma_ct nvarchar(10) AS
EXEC Lay_Chi_Tiet_Lien_Quan @SC = @SC, @Ma_ct_lq = @Ma_ct_lq, @So_trang_lq = @So_trang_lq, @MD_lq = @MD_lq
GO
CREATE PROCEDURE Lay_CHITIET_Replace_MUA_HANG_tra_hang_BP_BH_TRA_NCC @SC nvarchar(30), @Ma_ct_lq nvarchar(10), @So_trang_lq nvarchar(30), @MD_lq nvarchar(20), @Ma_ct nvarchar(10) AS
EXEC Lay_Chi_Tiet_Lien_Quan @SC = @SC, @Ma_ct_lq = @Ma_ct_lq, @So_trang_lq = @So_trang_lq, @MD_lq = @MD_lq
GO
-- Rebuilds, for the vouchers of the period, their links to related vouchers of the two kinds from the lines.
CREATE PROCEDURE Mo_nguoc_Lien_Quan @t_ngay datetime, @d_ngay datetime, @loai1 nvarchar(10), @loai2 nvarchar(10) AS
DELETE FROM BP_CHUNG_TU_LQ WHERE ma_ct_lq IN (@loai1, @loai2)
  AND SC IN (SELECT SC FROM BP_CHUNG_TU WHERE ngay_ct >= @t_ngay AND ngay_ct < DATEADD(day, 1, @d_ngay))
INSERT INTO BP_CHUNG_TU_LQ (SC, ma_ct_lq, So_trang, Md_lq)
SELECT DISTINCT d.SC, d.Ma_ct_lq, d.So_trang_lq, d.Md_lq FROM BP_BH_CHI_TIET d INNER JOIN BP_CHUNG_TU c ON c.SC = d.SC
WHERE d.Ma_ct_lq IN (@loai1, @loai2) AND c.ngay_ct >= @t_ngay AND c.ngay_ct < DATEADD(day, 1, @d_ngay)
GO
CREATE PROCEDURE Mo_nguoc_Ban_Hang_thanh_toan @t_ngay datetime, @d_ngay datetime AS
EXEC Mo_nguoc_Lien_Quan @t_ngay = @t_ngay, @d_ngay = @d_ngay, @loai1 = 'HG', @loai2 = 'HT'
GO
CREATE PROCEDURE Mo_nguoc_Da_Hang_tra_hang @t_ngay datetime, @d_ngay datetime AS
EXEC Mo_nguoc_Lien_Quan @t_ngay = @t_ngay, @d_ngay = @d_ngay, @loai1 = 'DH', @loai2 = 'TN'
GO
CREATE PROCEDURE Mo_nguoc_HDBH @t_ngay datetime, @d_ngay datetime AS
EXEC Mo_nguoc_Lien_Quan @t_ngay = @t_ngay, @d_ngay = @d_ngay, @loai1 = 'HD', @loai2 = 'HD'
GO
-- One name (the server ignores case) for two jobs: with @SC the lines of a related voucher, else the period's rebuild.
CREATE PROCEDURE Mo_nguoc_Phieu_Nhap @t_ngay datetime = NULL, @d_ngay datetime = NULL, @SC nvarchar(30) = NULL, @Ma_ct_lq nvarchar(10) = NULL,
  @So_trang_lq nvarchar(30) = NULL, @MD_lq nvarchar(20) = NULL, @Ma_ct nvarchar(10) = NULL AS
IF @SC IS NULL
  EXEC Mo_nguoc_Lien_Quan @t_ngay = @t_ngay, @d_ngay = @d_ngay, @loai1 = 'PN', @loai2 = 'PN'
ELSE
  EXEC Lay_Chi_Tiet_Lien_Quan @SC = @SC, @Ma_ct_lq = @Ma_ct_lq, @So_trang_lq = @So_trang_lq, @MD_lq = @MD_lq
GO
-- One name (the server ignores case) for two jobs: with @SC the lines of a related voucher, else the period's rebuild.
CREATE PROCEDURE Mo_nguoc_Phieu_Xuat @t_ngay datetime = NULL, @d_ngay datetime = NULL, @SC nvarchar(30) = NULL, @Ma_ct_lq nvarchar(10) = NULL,
  @So_trang_lq nvarchar(30) = NULL, @MD_lq nvarchar(20) = NULL, @Ma_ct nvarchar(10) = NULL AS
IF @SC IS NULL
  EXEC Mo_nguoc_Lien_Quan @t_ngay = @t_ngay, @d_ngay = @d_ngay, @loai1 = 'PX', @loai2 = 'PX'
ELSE
  EXEC Lay_Chi_Tiet_Lien_Quan @SC = @SC, @Ma_ct_lq = @Ma_ct_lq, @So_trang_lq = @So_trang_lq, @MD_lq = @MD_lq
GO
-- WarehouseTransferForm: accounts and warehouses; its opening stock Tmp_tkTonKho follows v_so_cai.
CREATE TABLE bDanhMucTaiKhoanKhoan (Matkhoan nvarchar(20) NOT NULL PRIMARY KEY, Tenkhoan nvarchar(255) NULL)
GO
CREATE TABLE bDanhMucMaKhoHang (MK_Kho nvarchar(20) NOT NULL PRIMARY KEY, Ten_Kho nvarchar(255) NULL, Ren_Dong nvarchar(255) NULL)
GO
-- MonthlyLedgerForm: the month's borrowed/returned postings per branch (Ma_Nx) and their transfers.
CREATE TABLE CT7180 (Ma_Nx nvarchar(20) NOT NULL, Ma_tk nvarchar(20) NULL, Dk7180_154 decimal(18, 2) NULL, Du7180_154 decimal(18, 2) NULL,
  Cps_NhapNgoai decimal(18, 2) NULL, Cps_vat_NhapNgoai decimal(18, 2) NULL, CuoiK7180_154 decimal(18, 2) NULL, Dn7180_154 decimal(18, 2) NULL,
  Dx7180_154 decimal(18, 2) NULL, Ns7180_154 decimal(18, 2) NULL, Xs7180_154 decimal(18, 2) NULL)
GO
CREATE TABLE CTKC7180 (ID int IDENTITY(1,1) PRIMARY KEY, Ma_nx nvarchar(20) NOT NULL, Ngay datetime NULL, So_tien decimal(18, 2) NULL)
GO
-- ProductNormForm3: finished-product receipts, materials and the material norm per product.
CREATE TABLE dsthanhpham (ID int IDENTITY(1,1) PRIMARY KEY, sophat nvarchar(20) NOT NULL, mahang nvarchar(30) NOT NULL, tenhang nvarchar(255) NULL,
  ngayNK datetime NOT NULL, soluong decimal(18, 3) NULL)
GO
CREATE VIEW v_dsthanhpham1 AS SELECT sophat, mahang, tenhang, ngayNK, soluong FROM dsthanhpham
GO
CREATE TABLE timnguyenlieu (Ma_vt nvarchar(30) NOT NULL PRIMARY KEY, ma1 nvarchar(30) NULL, mahang nvarchar(30) NULL, ten_nguyenlieu nvarchar(255) NULL, dvt nvarchar(20) NULL)
GO
CREATE TABLE ktmuahangck (ID int IDENTITY(1,1) PRIMARY KEY, giaidoan nvarchar(10) NOT NULL, ngay nvarchar(10) NULL, ma_tp nvarchar(30) NOT NULL,
  ma_nl nvarchar(30) NOT NULL, dinhmuc_1_sp decimal(18, 6) NULL)
GO
-- Account forms: AccountEntryForm, AccountLookupForm, AccountListPrintForm, AccountPostingForm,
-- AccountPrintForm..AccountPrintForm8, AccountReportForm..AccountReportForm3, AccountingClosingForm,
-- AccountingVoucherForm. Chart of accounts, partners, materials, the voucher lines (Ct) and the ledger
-- view over them (one row per account side), period closings and their balances, and the tables that
-- AccountPostingForm's month-end SQL names.
CREATE TABLE dmtk (Tk nvarchar(20) NOT NULL PRIMARY KEY, Ten_tk nvarchar(200) NOT NULL, Tk_me nvarchar(20) NULL)
GO
CREATE VIEW tb_tai_khoan AS SELECT Tk AS ma_tk, Ten_tk AS ten_tk FROM dmtk
GO
CREATE TABLE dmdtpn (Ma_dtpn nvarchar(20) NOT NULL PRIMARY KEY, Ten_dtpn nvarchar(200) NULL, Ma_nhom nvarchar(20) NULL,
  Ma_nhom1 nvarchar(20) NULL, Ma_tiep_thi nvarchar(20) NULL)
GO
CREATE TABLE dmvt (Ma_vt nvarchar(30) NOT NULL PRIMARY KEY, Ten_vt nvarchar(200) NULL, Dvt nvarchar(20) NULL)
GO
CREATE TABLE Ct (Id int IDENTITY(1,1) PRIMARY KEY, ma_ct nvarchar(10) NOT NULL, so_ct nvarchar(20) NOT NULL,
  ngay_ct datetime NOT NULL, kieu_ct nvarchar(50) NULL, dien_giai nvarchar(255) NULL, tk_no nvarchar(20) NOT NULL,
  tk_co nvarchar(20) NOT NULL, ma_dtpn_no nvarchar(20) NULL, ma_dtpn_co nvarchar(20) NULL, ma_kh nvarchar(20) NULL,
  ma_dtgt nvarchar(20) NULL, so_hop_dong nvarchar(30) NULL, ngay_hop_dong datetime NULL, so_hoadon nvarchar(20) NULL,
  serial_hd nvarchar(20) NULL, nguoigiao nvarchar(100) NULL, lenhsx nvarchar(30) NULL, ma_vt nvarchar(30) NULL,
  ma_kho nvarchar(20) NULL, ma_vv nvarchar(20) NULL, so_luong decimal(18,3) NOT NULL DEFAULT 0,
  so_tien decimal(18,2) NOT NULL DEFAULT 0, tien_thue decimal(18,2) NOT NULL DEFAULT 0, chiet_khau decimal(18,2) NOT NULL DEFAULT 0,
  ty_gia decimal(18,2) NOT NULL DEFAULT 0, tien_nt decimal(18,2) NOT NULL DEFAULT 0, thue_nt decimal(18,2) NOT NULL DEFAULT 0,
  chiet_khau_nt decimal(18,2) NOT NULL DEFAULT 0, nguoi_lap nvarchar(50) NULL)
GO
CREATE VIEW v_so_cai AS
SELECT Id, ma_ct, so_ct, ngay_ct, dien_giai, tk_no AS Tk, tk_co AS Tk_du, ma_dtpn_no AS Ma_dtpn, ma_kh, so_hop_dong,
  so_hoadon, nguoigiao, ma_vt, ma_kho, ma_vv, so_luong AS Sl_no, 0 AS Sl_co, so_tien AS Ps_no, 0 AS Ps_co,
  tien_nt AS Ps_no_nt, 0 AS Ps_co_nt, chiet_khau, nguoi_lap FROM Ct
UNION ALL
SELECT Id, ma_ct, so_ct, ngay_ct, dien_giai, tk_co, tk_no, ma_dtpn_co, ma_kh, so_hop_dong, so_hoadon, nguoigiao, ma_vt,
  ma_kho, ma_vv, 0, so_luong, 0, so_tien, 0, tien_nt, 0, nguoi_lap FROM Ct
UNION ALL
-- No row: the quantities and amounts typed decimal on both sides (the SQL Server stand-in types a view's columns by its last arm).
SELECT Id, ma_ct, so_ct, ngay_ct, dien_giai, tk_no, tk_co, ma_dtpn_no, ma_kh, so_hop_dong, so_hoadon, nguoigiao, ma_vt,
  ma_kho, ma_vv, so_luong, so_luong, so_tien, so_tien, tien_nt, tien_nt, chiet_khau, nguoi_lap FROM Ct WHERE 1 = 0
GO
-- WarehouseTransferForm's opening stock per warehouse and item: the stock lines before this month, the one the form processes.
CREATE VIEW Tmp_tkTonKho AS
SELECT ISNULL(ma_kho, '') AS Mk_Kho, ma_vt AS Ma_vt, SUM(Sl_no - Sl_co) AS So_luong, SUM(Ps_no - Ps_co) AS Tien FROM v_so_cai
WHERE LEFT(Tk, 3) IN ('152', '153', '155', '156', '157') AND ma_vt <> '' AND YEAR(ngay_ct) * 12 + MONTH(ngay_ct) < YEAR(GETDATE()) * 12 + MONTH(GETDATE())
GROUP BY ISNULL(ma_kho, ''), ma_vt
GO
CREATE TABLE Khoa_so (Ngay_khoa datetime NOT NULL PRIMARY KEY, Nguoi_khoa nvarchar(50) NULL, Ngay_thuc_hien datetime NOT NULL DEFAULT (GETDATE()))
GO
CREATE TABLE So_du_tk (Ngay datetime NOT NULL, Tk nvarchar(20) NOT NULL, Du_no decimal(18,2) NOT NULL DEFAULT 0,
  Du_co decimal(18,2) NOT NULL DEFAULT 0, PRIMARY KEY (Ngay, Tk))
GO
CREATE TABLE BP_DATABASE (TenTatDvsd nvarchar(50) NOT NULL PRIMARY KEY, DBName nvarchar(128) NULL)
GO
CREATE TABLE v_caytrong1 (giaidoan bigint NULL, solo nvarchar(30) NULL, ma_kho nvarchar(20) NULL, ma_nx nvarchar(30) NULL)
GO
CREATE TABLE v_GMnewT (ma_vt nvarchar(30) NULL, ma_vv nvarchar(20) NULL, ngay datetime NULL, mahang nvarchar(30) NULL)
GO
CREATE TABLE tq_vat_tu1vv_dm_tt155 (ma_vt nvarchar(30) NOT NULL PRIMARY KEY)
GO
CREATE TABLE nx (sophat bigint NOT NULL, ma_kh nvarchar(20) NOT NULL, ngay datetime NULL, dien_giai nvarchar(255) NULL)
GO
CREATE TABLE ma_nx (phat bigint NOT NULL, ma_kh nvarchar(20) NOT NULL, ma_vt nvarchar(30) NULL, solo nvarchar(30) NULL,
  ma_vv nvarchar(20) NULL, ma_kho nvarchar(20) NULL)
GO
-- Over the account forms' chart of accounts and voucher lines: the account view and VIEW_CT (ReportPrintForm9, Load_Combo).
ALTER TABLE dmtk ADD ma_tk nvarchar(20) NULL, ma_so_thue nvarchar(30) NULL, dia_chi nvarchar(255) NULL
GO
CREATE VIEW view_danh_muc_tai_khoan AS SELECT Tk, Ten_tk, Tk_me, ma_so_thue, dia_chi FROM dmtk
GO
CREATE VIEW VIEW_CT AS SELECT Id, ma_ct, so_ct, ngay_ct, ma_kh, tk_no AS ma_tk, tk_no AS TK_No, tk_co AS TK_Co, tk_co AS TK_DT, so_tien, dien_giai FROM Ct
GO
-- MonthlySalesReportForm: the departments a user may look up, and the contract list with its revenue in a period.
CREATE TABLE HT_PhongBan_NSD (nguoi_su_dung nvarchar(50) NOT NULL, ma_phong_ban nvarchar(20) NOT NULL, ten_phong_ban nvarchar(255) NULL,
  PRIMARY KEY (nguoi_su_dung, ma_phong_ban))
GO
CREATE PROCEDURE Sp_get_phong_ban_man_kh_tra_cuu @nguoi_su_dung nvarchar(50) AS
SELECT ma_phong_ban, ten_phong_ban FROM HT_PhongBan_NSD WHERE nguoi_su_dung = @nguoi_su_dung ORDER BY ma_phong_ban
GO
CREATE PROCEDURE sp_baocao_bangke_hop_dong @bang nvarchar(128), @tk_doanhthu nvarchar(20), @tat_ca_nhomhh nvarchar(10), @tat_ca_matiepthi nvarchar(10),
  @tat_ca_mavung nvarchar(10), @tat_ca_madmco nvarchar(10), @tat_ca_makh nvarchar(10), @tu_ngay datetime, @den_ngay datetime, @sap_xep nvarchar(100) AS
-- The period's invoices (goods lines of HD on the revenue accounts) summed per contract into the user's table @bang, then its rows.
DECLARE @sql nvarchar(max)
SET @sql = N'IF OBJECT_ID(N''[' + @bang + N']'') IS NOT NULL DROP TABLE [' + @bang + N']
SELECT c.so_hop_dong AS So_hop_dong, MAX(c.ma_kh) AS Ma_kh, MAX(k.ten_kh) AS Ten_kh, COUNT(DISTINCT c.so_ct) AS So_hoa_don, SUM(c.so_tien) AS Tien_hang,
  SUM(c.chiet_khau) AS Chiet_khau, SUM(c.tien_thue) AS Tien_thue, SUM(c.so_tien - c.chiet_khau + c.tien_thue) AS Thanh_toan
INTO [' + @bang + N'] FROM Ct c LEFT JOIN dmkh k ON k.Ma_kh = c.ma_kh
WHERE c.ma_ct = ''HD'' AND ISNULL(c.kieu_ct, '''') <> N''Thuế GTGT'' AND c.so_hop_dong <> '''' AND c.tk_co LIKE @tk + ''%'' AND c.ngay_ct >= @tu AND c.ngay_ct < DATEADD(day, 1, @den)
GROUP BY c.so_hop_dong
SELECT * FROM [' + @bang + N'] ORDER BY So_hop_dong'
EXEC sp_executesql @sql, N'@tk nvarchar(20), @tu datetime, @den datetime', @tk = @tk_doanhthu, @tu = @tu_ngay, @den = @den_ngay
GO
-- ProductNormForm3: a month's bill of materials (the period's products times their norms, at the material's average receipt
-- price up to that month) and the month-end balance of work in progress (account 154) per material.
CREATE FUNCTION dbo.F_bang_bom_dinhmuc_nguyenlieu_an(@donvi nvarchar(20), @sophat nvarchar(20)) RETURNS TABLE AS RETURN (
SELECT b.*, b.soluong * b.gianguyenlieu AS tonggiatri, b.soluong * b.gianguyenlieu AS tonggiavon FROM (
  SELECT n.Ma_vt AS id_nguyenlieu, n.mahang, n.ten_nguyenlieu, n.dvt, @donvi AS donvisolieu, p.soluong * d.dinhmuc_1_sp AS soluong,
    p.soluong AS soluongok, ISNULL(g.gia, 0) AS gianguyenlieu, LEFT(@sophat, 6) + '01' AS from_stringdate,
    CONVERT(nvarchar(8), DATEADD(day, -1, DATEADD(month, 1, CONVERT(datetime, LEFT(@sophat, 6) + '01', 112))), 112) AS to_stringdate
  FROM dsthanhpham p JOIN ktmuahangck d ON d.ma_tp = p.mahang AND d.giaidoan = LEFT(p.sophat, 6) JOIN timnguyenlieu n ON n.Ma_vt = d.ma_nl
  LEFT JOIN (SELECT ma_vt, SUM(so_tien) / NULLIF(SUM(so_luong), 0) AS gia FROM Ct WHERE tk_no LIKE '152%'
    AND YEAR(ngay_ct) * 100 + MONTH(ngay_ct) <= CAST(LEFT(@sophat, 6) AS int) GROUP BY ma_vt) g ON g.ma_vt = n.Ma_vt
  WHERE p.sophat = @sophat) b)
GO
CREATE FUNCTION dbo.F_boc_ton_thtg_len_xuong(@sophat nvarchar(20), @kho_tu nvarchar(20), @kho_den nvarchar(20), @vt_tu nvarchar(30),
  @vt_den nvarchar(30), @vv_den nvarchar(20), @lsx_den nvarchar(30)) RETURNS TABLE AS RETURN (
SELECT n.Ma_vt AS id_nguyenlieu, n.mahang, n.ten_nguyenlieu, n.dvt, c.ma_kho,
  CASE WHEN c.tk_no LIKE '154%' THEN c.so_luong ELSE -c.so_luong END AS slcuoi, CASE WHEN c.tk_no LIKE '154%' THEN c.so_tien ELSE -c.so_tien END AS tgcuoi
FROM Ct c JOIN timnguyenlieu n ON n.Ma_vt = c.ma_vt
WHERE (c.tk_no LIKE '154%' OR c.tk_co LIKE '154%') AND YEAR(c.ngay_ct) * 100 + MONTH(c.ngay_ct) <= CAST(LEFT(@sophat, 6) AS int)
  AND ISNULL(c.ma_kho, @kho_tu) BETWEEN @kho_tu AND @kho_den AND c.ma_vt BETWEEN @vt_tu AND @vt_den
  AND ISNULL(c.ma_vv, '') <= @vv_den AND ISNULL(c.lenhsx, '') <= @lsx_den)
GO
-- Payroll forms: salary lines per payroll type (TV seasonal, VP office), year, month and employee.
CREATE TABLE Bang_luong (Loai_luong nvarchar(10) NOT NULL, Nam int NOT NULL, Thang int NOT NULL, Ma_nv nvarchar(20) NOT NULL,
  Luong_ctu decimal(18, 2) NULL, He_so decimal(18, 4) NULL, Luong decimal(18, 2) NULL, PRIMARY KEY (Loai_luong, Nam, Thang, Ma_nv))
-- Voucher entry: InvoiceEntryForm, VoucherForm, JournalEntryForm, DiscountVoucherForm, DebtPaymentForm,
-- PayableVoucherForm, VoucherEntryForm, VoucherEntryForm2 save their lines in Ct. The entries by operation code
-- (JournalEntryForm adds them, the invoice form offers them).
CREATE TABLE Dm_nghiep_vu (Ma_nghiep_vu nvarchar(20) NOT NULL PRIMARY KEY, Dien_giai nvarchar(255) NULL, Tk_no nvarchar(20) NULL, Tk_co nvarchar(20) NULL)
GO
-- VoucherEntryForm: a contract's name, value in USD, content, accounts and opening work in progress.
ALTER TABLE Vc_hop_dong ADD Ten_hop_dong nvarchar(255) NULL, Gia_tri_usd decimal(18, 2) NULL, Noi_dung nvarchar(255) NULL,
  Chi_tiet_khac nvarchar(255) NULL, Tk_chi_phi nvarchar(20) NULL, Tk_do_dang nvarchar(20) NULL, Dddk_621 decimal(18, 2) NULL,
  Dddk_622 decimal(18, 2) NULL, Dddk_623 decimal(18, 2) NULL, Dddk_627 decimal(18, 2) NULL, Ngay_ket_chuyen_632 datetime NULL
-- Debt books and voucher lists: the lookups of PrintReportForm (units, and the partners and accounts of the chart).
CREATE TABLE DON_VI (MA_DON_VI nvarchar(20) NOT NULL PRIMARY KEY, TEN_DON_VI nvarchar(255) NULL)
GO
CREATE VIEW DTPN AS SELECT Ma_dtpn AS MA_DTPN, Ten_dtpn AS TEN_DTPN FROM dmdtpn
GO
CREATE VIEW TK AS SELECT Tk AS MA_TK, Ten_tk AS TEN_TK FROM dmtk
-- Stock, warehouse and lot books: the lot of a voucher line, the lots (item, number, lot date, expiry) and the stock count
-- (book and counted quantity of each item in each warehouse).
ALTER TABLE Ct ADD so_lo nvarchar(30) NULL
GO
CREATE TABLE ktdmlo (Madm nvarchar(30) NOT NULL, Solo nvarchar(30) NOT NULL, Ngaylo datetime NULL, Hansudung datetime NULL, PRIMARY KEY (Madm, Solo))
GO
CREATE TABLE Kiem_ke (Ma_kho nvarchar(20) NOT NULL, Ma_vt nvarchar(30) NOT NULL, Sl_so_sach decimal(18, 3) NOT NULL DEFAULT 0, Sl_thuc_te decimal(18, 3) NULL,
  PRIMARY KEY (Ma_kho, Ma_vt))
GO
-- Catalogs: product groups (ProductGroupForm), cost items (CostCenterForm), descriptions (NoteEditForm),
-- costing objects (ObjectUpdateForm), production orders (OrderForm), contracts' due date and account (ContractEntryForm).
CREATE TABLE dmnhomvt (Ma_nhom nvarchar(20) NOT NULL PRIMARY KEY, Ten_nhom nvarchar(200) NULL)
GO
CREATE TABLE Khoan_muc_cp (Ma_kmcp nvarchar(20) NOT NULL PRIMARY KEY, Ten_kmcp nvarchar(200) NULL)
GO
CREATE TABLE Dien_giai (Dien_giai nvarchar(255) NOT NULL PRIMARY KEY)
GO
CREATE TABLE Dm_dtgt (Ma_dtgt nvarchar(20) NOT NULL PRIMARY KEY, Ten_dtgt nvarchar(200) NULL, Tk nvarchar(20) NULL, Ngay datetime NULL)
GO
CREATE TABLE Lenh_sx (Ma_lenh nvarchar(30) NOT NULL PRIMARY KEY, Ten_lenh nvarchar(200) NULL, Ngay datetime NULL, Ma_kh nvarchar(20) NULL, Noi_dung nvarchar(255) NULL)
GO
ALTER TABLE Vc_hop_dong ADD Ngay_dao_han datetime NULL, Tk nvarchar(20) NULL
GO
-- OpeningBalanceForm: partners' balances on an account at the start of a day.
CREATE TABLE So_du_dtpn (Ngay datetime NOT NULL, Tk nvarchar(20) NOT NULL, Ma_dtpn nvarchar(20) NOT NULL,
  Du_no decimal(18,2) NOT NULL DEFAULT 0, Du_co decimal(18,2) NOT NULL DEFAULT 0, PRIMARY KEY (Ngay, Tk, Ma_dtpn))
GO
-- Debt partners' group name, tax code, addresses, contact, discount, notes and bank (PartnerEditForm, BankAccountForm).
ALTER TABLE dmdtpn ADD Ten_nhom nvarchar(200) NULL, Ma_so_thue nvarchar(30) NULL, Dien_thoai nvarchar(50) NULL, Dia_chi nvarchar(255) NULL,
  Dia_chi_gh nvarchar(255) NULL, Nguoi_lh nvarchar(100) NULL, Pt_ck decimal(18, 2) NULL, Ghi_chu nvarchar(255) NULL, Ten_nh nvarchar(200) NULL,
  So_tk_nh nvarchar(50) NULL, Ma_tham_chieu nvarchar(50) NULL, Chu_tk nvarchar(200) NULL
GO
-- The customers (dmkh) are the debt partners of the catalog under the names the sales forms read.
ALTER TABLE dmdtpn ADD Ten_viet_tat nvarchar(100) NULL
GO
CREATE VIEW dmkh AS SELECT Ma_dtpn AS Ma_kh, Ten_dtpn AS ten_kh, Ten_viet_tat AS ten_kh_viet_tat, Ma_nhom AS Nhom_Kh_char01, Ma_so_thue AS ma_so_thue, Dia_chi AS dia_chi FROM dmdtpn
GO
-- Shared dialogs: LedgerEntryForm's opening cost balances of a year by account, cost factor and
-- voucher code (ktcp), and the cost factors (dmytcp).
CREATE TABLE dmytcp (Ma_ytcp nvarchar(20) NOT NULL PRIMARY KEY, Ten_ytcp nvarchar(255) NULL)
GO
CREATE TABLE ktcp (Nam int NOT NULL, Tk nvarchar(20) NOT NULL, Ma_ytcp nvarchar(20) NOT NULL, Ma_ct nvarchar(10) NOT NULL,
  Du_no decimal(18,2) NOT NULL DEFAULT 0, Du_co decimal(18,2) NOT NULL DEFAULT 0, Du_no_nt decimal(18,2) NOT NULL DEFAULT 0,
  Du_co_nt decimal(18,2) NOT NULL DEFAULT 0, PRIMARY KEY (Nam, Tk, Ma_ytcp, Ma_ct))
GO
-- Opening balances of the year per partner in USD (DebtBalanceForm), per partner and contract (DebtMatchForm); the contract's
-- other terms (ContractEditForm).
ALTER TABLE So_du_dtpn ADD Du_no_nt decimal(18, 2) NOT NULL DEFAULT 0, Du_co_nt decimal(18, 2) NOT NULL DEFAULT 0
GO
CREATE TABLE So_du_hd (Ngay datetime NOT NULL, Tk nvarchar(20) NOT NULL, Ma_dtpn nvarchar(20) NOT NULL, So_hop_dong nvarchar(30) NOT NULL,
  Du_no decimal(18, 2) NOT NULL DEFAULT 0, Du_co decimal(18, 2) NOT NULL DEFAULT 0, Du_no_nt decimal(18, 2) NOT NULL DEFAULT 0,
  Du_co_nt decimal(18, 2) NOT NULL DEFAULT 0, PRIMARY KEY (Ngay, Tk, Ma_dtpn, So_hop_dong))
GO
ALTER TABLE Vc_hop_dong ADD So_hd nvarchar(30) NULL, Ds_hoa_don nvarchar(255) NULL, Dk_vat nvarchar(50) NULL, Dk_doanh_thu nvarchar(50) NULL,
  Ngay_hoan_thanh datetime NULL, Ngay_tt datetime NULL, Gia_tri_tl decimal(18, 2) NULL, Gia_tri_tl_usd decimal(18, 2) NULL, So_ngay int NULL,
  Han_muc_621 decimal(18, 2) NULL, Han_muc_622 decimal(18, 2) NULL, Han_muc_623 decimal(18, 2) NULL, Han_muc_627 decimal(18, 2) NULL
GO
-- Materials and goods (ProductEditForm): the item's other attributes, accounts, sale prices, units of conversion and opening stock.
ALTER TABLE dmvt ADD Ky_hieu nvarchar(50) NULL, Chi_tiet nvarchar(255) NULL, Tk nvarchar(20) NULL, Ma_vt_me nvarchar(30) NULL, Ma_nhom nvarchar(20) NULL,
  Nha_sx nvarchar(200) NULL, Nha_cc nvarchar(200) NULL, Lo_nhap nvarchar(30) NULL, Tk_dt nvarchar(20) NULL, Tk_gv nvarchar(20) NULL, Tk_ck nvarchar(20) NULL,
  Tk_tl nvarchar(20) NULL, Dvt1 nvarchar(20) NULL, Dvt2 nvarchar(20) NULL, Dvt3 nvarchar(20) NULL, Ton_dau decimal(18, 3) NULL, Tien_dau decimal(18, 2) NULL,
  Gia_ban decimal(18, 2) NULL, Gia_ban1 decimal(18, 2) NULL, Gia_ban2 decimal(18, 2) NULL, Gia_ban3 decimal(18, 2) NULL, Gia_ban4 decimal(18, 2) NULL,
  Hsqd1 decimal(18, 6) NULL, Hsqd2 decimal(18, 6) NULL, Hsqd3 decimal(18, 6) NULL, Thue_suat decimal(18, 2) NULL, Pt_ck decimal(18, 2) NULL,
  Han_sd datetime NULL, Ngay_lo datetime NULL
GO
-- Unit conversions (ProductUnitForm): how many of the child item one parent item holds, and the decimal places.
CREATE TABLE Quy_doi_dvt (Ma_vt_me nvarchar(30) NOT NULL, Ma_vt_con nvarchar(30) NOT NULL, He_so decimal(18, 6) NOT NULL, So_le int NOT NULL DEFAULT 0,
  PRIMARY KEY (Ma_vt_me, Ma_vt_con))
GO
-- Cost factor ratios of a month per partner and product (DebtRatioForm); price groups: five prices per item with the group's contract and account (ContractGroupForm).
CREATE TABLE Ty_le_ytcp (Thang nvarchar(6) NOT NULL, Ma_dtpn nvarchar(20) NOT NULL, Ma_vt nvarchar(30) NOT NULL, Ty_le decimal(18, 6) NOT NULL,
  PRIMARY KEY (Thang, Ma_dtpn, Ma_vt))
GO
CREATE TABLE Nhom_dg (Ma_nhom nvarchar(20) NOT NULL, Ma_vt nvarchar(30) NOT NULL, Gia1 decimal(18, 2) NULL, Gia2 decimal(18, 2) NULL, Gia3 decimal(18, 2) NULL,
  Gia4 decimal(18, 2) NULL, Gia5 decimal(18, 2) NULL, So_hop_dong nvarchar(30) NULL, Tk nvarchar(20) NULL, PRIMARY KEY (Ma_nhom, Ma_vt))
GO
-- Warranties by IMEI (WarrantyEntryForm): the item, store, account, dates, invoice, customer and what the warranty covers.
CREATE TABLE Bao_hanh (Imei nvarchar(50) NOT NULL PRIMARY KEY, Ma_vt nvarchar(30) NOT NULL, So_luong decimal(18, 3) NULL, Ma_kho nvarchar(20) NULL,
  Tk nvarchar(20) NULL, So_hd nvarchar(20) NULL, Ma_kh nvarchar(20) NULL, Noi_dung nvarchar(500) NULL, Ghi_chu nvarchar(255) NULL, Ngay_nhap datetime NULL,
  Ngay_xuat datetime NULL, Ngay_ban datetime NULL, Han_bh datetime NULL)
GO
-- Cost allocation: each work's allocation rate in % (AllocationRateForm), the coefficients' default (AllocationForm).
ALTER TABLE Dm_dtgt ADD Ty_le decimal(18, 6) NULL
GO
-- Finished products' quantities per costing object, month and phase, with price, customer and contract (ProductQuantityForm).
CREATE TABLE Sl_thanh_pham (Thang nvarchar(6) NOT NULL, Giai_doan int NOT NULL, Ma_dtgt nvarchar(20) NOT NULL, Ma_vt nvarchar(30) NOT NULL, So_luong decimal(18, 3) NOT NULL,
  Don_gia decimal(18, 2) NULL, Thanh_tien decimal(18, 2) NULL, Ma_kh nvarchar(20) NULL, So_hop_dong nvarchar(30) NULL, Ngay_hop_dong datetime NULL, PRIMARY KEY (Thang, Giai_doan, Ma_dtgt, Ma_vt))
-- Cost books and product costing: the opening work in progress of each costing object at a stage (yyyyMM), by cost element (DebtEntryForm).
CREATE TABLE Dd_dau_ky (Giai_doan nvarchar(10) NOT NULL, Ma_dtgt nvarchar(20) NOT NULL, Dd_nvl decimal(18, 2) NOT NULL DEFAULT 0,
  Dd_nc decimal(18, 2) NOT NULL DEFAULT 0, Dd_sxc decimal(18, 2) NOT NULL DEFAULT 0, Dd_tong decimal(18, 2) NOT NULL DEFAULT 0, PRIMARY KEY (Giai_doan, Ma_dtgt))
GO
-- The question categories of the survey tools, whose codes TextReplaceForm replaces with the text it replaces in a column.
CREATE TABLE [_OTHER_CATEGORIES] (Ma_BN nvarchar(20) NULL, MA_CAUHOI nvarchar(50) NULL, Ma_LUAN nvarchar(100) NULL, Ma_KHAC nvarchar(100) NULL, Bang nvarchar(100) NULL, MA_BANG nvarchar(100) NULL)
-- Fixed assets: the catalog (FixedAssetEditForm, AssetDetailForm), depreciation of Kh_thang a month from Ngay_trich,
-- on top of Lkkh_dau, up to Nguyen_gia; Ngay_ban and Gia_ban once sold (SaleForm).
CREATE TABLE dmtaisan (Ma_ts nvarchar(30) NOT NULL PRIMARY KEY, Ten_ts nvarchar(200) NOT NULL, Ma_ts_me nvarchar(30) NULL, Ma_nhom nvarchar(20) NULL,
  Ten_nhom nvarchar(100) NULL, Dvt nvarchar(20) NULL, So_luong decimal(18, 3) NOT NULL DEFAULT 1, Don_gia decimal(18, 2) NOT NULL DEFAULT 0,
  Ma_nt nvarchar(10) NULL, Ty_gia decimal(18, 2) NOT NULL DEFAULT 0, Nguyen_gia decimal(18, 2) NOT NULL DEFAULT 0, Lkkh_dau decimal(18, 2) NOT NULL DEFAULT 0,
  Kh_thang decimal(18, 2) NOT NULL DEFAULT 0, Thoi_gian_kh int NOT NULL DEFAULT 0, Co_kh nvarchar(10) NULL, Ngay_mua datetime NULL, Ngay_trich datetime NULL,
  Doi_tuong_sd nvarchar(100) NULL, Tk_ts nvarchar(20) NULL, Tk_kh nvarchar(20) NULL, Tk_cp nvarchar(20) NULL, Quy_cach nvarchar(100) NULL, Model nvarchar(50) NULL,
  Nam_sx nvarchar(10) NULL, Nuoc_sx nvarchar(50) NULL, Ky_hieu nvarchar(50) NULL, Ngay_ban datetime NULL, Gia_ban decimal(18, 2) NOT NULL DEFAULT 0)
-- Cost of the work accepted per costing object and month (CostAllocationForm2); CostSummaryForm's catalogs.
CREATE TABLE Gt_nghiem_thu (Thang nvarchar(6) NOT NULL, Ma_dtgt nvarchar(20) NOT NULL, So_ct nvarchar(20) NOT NULL, Ngay_ct datetime NULL, Hang_muc nvarchar(200) NULL,
  Cp_nvl decimal(18, 2) NOT NULL DEFAULT 0, Cp_nc decimal(18, 2) NOT NULL DEFAULT 0, Cp_mtc decimal(18, 2) NOT NULL DEFAULT 0, Cp_sxc decimal(18, 2) NOT NULL DEFAULT 0,
  Cp_tong decimal(18, 2) NOT NULL DEFAULT 0, PRIMARY KEY (Thang, Ma_dtgt, So_ct))
GO
CREATE PROCEDURE Taikhoan_All AS SELECT Tk AS Matk, Ten_tk AS Tentk, N'' AS tinh_tnhom FROM dmtk ORDER BY Tk
GO
CREATE PROCEDURE DmDonVi_ALLNewCreat AS SELECT Madmco AS ma_dmco, Ten_Dmco AS ten_dmco FROM Dmco ORDER BY Madmco
GO
CREATE PROCEDURE DmDDCP_Dodang_Getdata_cbo AS SELECT DISTINCT d.Ma_dtgt AS DDCP_MADDCP, g.Ten_dtgt AS DDCP_TENDODAN FROM Dd_dau_ky d LEFT JOIN Dm_dtgt g ON g.Ma_dtgt = d.Ma_dtgt ORDER BY d.Ma_dtgt
GO
CREATE PROCEDURE dmChiPhi_SXC_Getdata AS SELECT Ma_dtgt AS CTCP_MACTCP, Ten_dtgt AS CTCP_TENCT FROM Dm_dtgt ORDER BY Ma_dtgt
GO
