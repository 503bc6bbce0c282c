Imports App

''' <summary>The non-form classes of the shared modules' issue: the ledger dialog and the allocation worker.</summary>
Public Class DataFormsTests
    <Fact>
    Public Sub LedgerDialogFillsItsListsAndTakesAMonthOfTheWorkingYear()
        TestDatabase.Create()
        TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES ('621', N'Chi phí NVL')")
        TestDatabase.Exec("INSERT INTO dmtk (Tk, Ten_tk) VALUES ('627', N'Chi phí SXC')")
        TestDatabase.Exec("INSERT INTO tb_nh_thuong_mai (ma_nh_thuong_mai, ten_nh_thuong_mai, hang_muc) VALUES ('818', N'Cửa hàng 1', 'CO_QUAN')")
        Using f As New frmLapSoKeToan(), boxes As New MessageBoxes()
            f.Show()
            Assert.Equal(1, f.txt_Madmco.Properties.GetDataSourceRowCount())
            Assert.False(f.Txt_Matk.Enabled)
            f.CboThang.SelectedIndex = 1
            Assert.Equal(Dau_thang(2), CDate(f.txt_tu_ngay.EditValue))
            Assert.Equal(New Date(N(), 2, Date.DaysInMonth(N(), 2)), CDate(f.txt_den_ngay.EditValue))
            f.Cmd_ListAllCombo.PerformClick()
            Assert.Equal("621;627;", f.txt_dstk_chiphi.Text)
            f.txt_tu_ngay.Text = "x"
            f.CmdOK.PerformClick()
            Assert.Single(boxes.Texts)
            Assert.True(f.Visible)
            f.CboThang.SelectedIndex = 2
            f.CmdOK.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub AllocationWorkerStopsAtTheEditionCheck()
        TestDatabase.Create()
        Using boxes As New MessageBoxes(), bar As New DevExpress.XtraEditors.ProgressBarControl()
            Assert.ThrowsAny(Of Exception)(Function() New AllocationWorker(0, 0, "", 0, bar))
            Assert.Equal({"Tính năng chỉ khả dụng trên bản SyteLix Soft_FULL"}, boxes.Texts.ToArray())
        End Using
    End Sub
End Class
