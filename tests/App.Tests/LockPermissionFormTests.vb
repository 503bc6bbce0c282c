Imports App

Public Class LockPermissionFormTests
    Private Shared Function Months(ByVal table As String) As Integer()
        Return TestDatabase.Table("SELECT Thang FROM " & table & " WHERE Nam_So = @p0 AND ACTIVE = 1 ORDER BY Thang", Today.Year).Rows.Cast(Of DataRow)().Select(Function(r) CInt(r(0))).ToArray()
    End Function

    Private Shared Function LogCodes() As String()
        Return TestDatabase.Table("SELECT Ma_CN FROM BrariTor_DACID ORDER BY ID").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray()
    End Function

    <Fact>
    Public Sub LockingTwoMonthsWritesTheirRowsAndMarksThemLocked()
        TestDatabase.Create()
        Using f As New LockPermissionForm(), boxes As New MessageBoxes()
            f.Show()
            Assert.Equal(12, f.LockListSecond.Items.Count)
            f.LockListSecond.SetSelected(2, True)
            f.LockListSecond.SetSelected(4, True)
            f.LockButton.PerformClick()
            Assert.Equal({3, 5}, Months("BrariTor_ThangDaoDong_Khoa"))
            Assert.Equal({"17"}, LogCodes())
            Assert.Matches("^\d\d:\d\d:\d\d$", CStr(TestDatabase.Scalar("SELECT Gio FROM BrariTor_DACID")))
            Assert.Equal("Tháng 3 - Khóa", f.LockListSecond.Items(2).ToString())
            Assert.Empty(f.LockListSecond.SelectedIndices)
        End Using
    End Sub

    <Fact>
    Public Sub LockWithNoMonthChosenWritesNothing()
        TestDatabase.Create()
        Using f As New LockPermissionForm(), boxes As New MessageBoxes()
            f.Show()
            f.LockButton.PerformClick()
            Assert.Empty(Months("BrariTor_ThangDaoDong_Khoa"))
            Assert.Empty(LogCodes())
            Assert.Contains("chưa chọn tháng", Assert.Single(boxes.Texts))
        End Using
    End Sub

    <Fact>
    Public Sub WholeYearLocksEveryMonthNotYetLocked()
        TestDatabase.Create()
        Using f As New LockPermissionForm(), boxes As New MessageBoxes()
            f.Show()
            f.LockListSecond.SetSelected(0, True)
            f.LockButton.PerformClick()
            f.LockYearCheck.Checked = True
            Assert.Equal(11, f.LockListSecond.SelectedIndices.Count)
            Assert.False(f.LockListSecond.SelectedIndices.Contains(0))
            f.LockButton.PerformClick()
            Assert.Equal(Enumerable.Range(1, 12).ToArray(), Months("BrariTor_ThangDaoDong_Khoa"))
            Assert.False(f.LockYearCheck.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub MonthsOpenedForCorrectionAreKeptApartFromLocks()
        TestDatabase.Create()
        Using f As New LockPermissionForm(), boxes As New MessageBoxes()
            f.Show()
            f.MainTabs.SelectedTabPage = f.PendingTab
            f.PendingListSecond.SetSelected(6, True)
            f.PendingButton.PerformClick()
            Assert.Equal({7}, Months("BrariTor_ThangDaoDong_Cho_Sua"))
            Assert.Empty(Months("BrariTor_ThangDaoDong_Khoa"))
            Assert.Equal({"18"}, LogCodes())
            Assert.EndsWith("Cho sửa", f.PendingListSecond.Items(6).ToString())
        End Using
    End Sub

    <Fact>
    Public Sub ListsFollowTheLanguageUntilTheFormCloses()
        TestDatabase.Create()
        Dim f As New LockPermissionForm()
        Try
            f.Show()
            gNgonNgu = "EN"
            Assert.Equal("Thas 1", f.LockListSecond.Items(0).ToString())
            f.Close()
            gNgonNgu = "VI-TNAM"
            Assert.Equal("Thas 1", f.LockListSecond.Items(0).ToString())
        Finally
            gNgonNgu = "VI-TNAM"
            f.Dispose()
        End Try
    End Sub
End Class
