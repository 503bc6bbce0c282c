Imports App

Public Class DataModuleTests
    <Fact>
    Public Sub CountersMoveOnPerTableAndGiveVoucherNumbers()
        TestDatabase.Create()
        Assert.Equal("0", Data_String_NameTable("KH0_THANGDAODONG_KHOA"))
        Update_Key_AutoNumber("KH0_THANGDAODONG_KHOA", SqlConn)
        Update_Key_AutoNumber("KH0_THANGDAODONG_KHOA", SqlConn)
        Update_Key_AutoNumber("KH0_THANGDAODONG_CHOSUA", SqlConn)
        Assert.Equal("2", Data_String_NameTable("KH0_THANGDAODONG_KHOA"))
        Assert.Equal("1", Data_String_NameTable("KH0_THANGDAODONG_CHOSUA"))
        Assert.Equal("0000000002", Val_String(Data_String_NameTable("KH0_THANGDAODONG_KHOA")))
    End Sub

    <Fact>
    Public Sub ActionLogKeepsTheValuesWithoutTheirQuotesAndTheUser()
        TestDatabase.Create()
        LuuInBrariTorDACID("'2026'", "'15/12/2026'", "'09:30:00'", "'17'", 2, "'Khóa '")
        Dim t = TestDatabase.Table("SELECT Nam_So, Ngay, Ma_CN, Kieu, Noi_Dung, User_ID FROM BrariTor_DACID")
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal({"2026", "15/12/2026", "17", "2", "Khóa ", TestDatabase.User}, t.Rows(0).ItemArray.Select(Function(v) CStr(v)).ToArray())
    End Sub

    <Fact>
    Public Sub ValuesFoundOrDefaultAndStatementErrorsAsNumbers()
        TestDatabase.Create()
        TestDatabase.Exec("INSERT INTO HT_ThietLap (Ma_Thiet_Lap, Gia_Tri) VALUES ('CongTrinh', '3')")
        Assert.Equal("3", Tim_gia_tri(SqlConn, "SELECT Gia_Tri FROM HT_ThietLap WHERE Ma_Thiet_Lap = 'CongTrinh'"))
        Assert.Equal("x", Tim_gia_tri(SqlConn, "SELECT Gia_Tri FROM HT_ThietLap WHERE Ma_Thiet_Lap = 'none'", "x"))
        Assert.Equal("3", FGetSetting(SetDB, "CongTrinh"))
        Assert.Equal("", FGetSetting(SetDB, "ChamChungTu"))
        Assert.Equal(0L, ghi_sql("UPDATE HT_ThietLap SET Gia_Tri = '4'", SqlConn))
        Assert.Equal(208L, ghi_sql("UPDATE NoSuchTable SET a = 1", SqlConn))
        Assert.Equal("4", gf_GetValue_SQL("SELECT Gia_Tri FROM HT_ThietLap"))
    End Sub

    <Fact>
    Public Sub SharedConnectionFollowsTheDatabaseChosen()
        Dim a = TestDatabase.Create()
        Assert.Equal(a, SqlConn.Database)
        Dim b = TestDatabase.Create()
        Assert.Equal(b, Data_BaoCao.DKBC1.Connection.Database)
    End Sub

    <Fact>
    Public Sub MonthListsMarkTheMonthsLockedThisYear()
        TestDatabase.Create()
        TestDatabase.Exec("INSERT INTO BrariTor_ThangDaoDong_Khoa (SoPhieu, Nam_So, Thang, User_ID) VALUES ('1', @p0, 3, 'u')", Today.Year)
        TestDatabase.Exec("INSERT INTO BrariTor_ThangDaoDong_Khoa (SoPhieu, Nam_So, Thang, User_ID) VALUES ('2', @p0, 4, 'u')", Today.Year - 1)
        Dim rs As ADODB.Recordset = Nothing, store As New Store()
        store.LoadRecordset(rs, "A27_ThangDaoDong_Khoa", SqlConn)
        Dim names As New List(Of String)
        Do While Not rs.EOF
            names.Add(CStr(rs.Fields(0).Value))
            rs.MoveNext()
        Loop
        store.CloseRecordset(rs)
        Assert.Equal(12, names.Count)
        Assert.Equal("Tháng 3 - Khóa", names(2))
        Assert.Equal({"Tháng 1", "Tháng 4"}, {names(0), names(3)})
    End Sub

    <Fact>
    Public Sub AccountGroupsOfTheUserBecomeOneCondition()
        Assert.Equal("1=1", Get_Where_For_User_Nhom_Tk(Nothing, "b.tk"))
        Assert.Equal("(b.tk LIKE N'511%' OR b.tk LIKE N'13''1%')", Get_Where_For_User_Nhom_Tk(New List(Of String) From {"511", "13'1"}, "b.tk"))
    End Sub
End Class
