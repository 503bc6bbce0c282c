-- App's schema (T-SQL). Batches end at GO lines; 013_App/src/Modules/DataSchema.vb runs them.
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
