Imports App

Public Class MonthlySalesReportFormTests
    Implements IDisposable
    ' The form reads dates written day first, as the program's Vietnamese users write them.
    Private ReadOnly culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    Public Sub New()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("vi-VN")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Threading.Thread.CurrentThread.CurrentCulture = culture
    End Sub
    Private Shared Function Open() As MonthlySalesReportForm
        TestDatabase.Create()
        TestDatabase.Exec("INSERT INTO Vc_hop_dong (So_hop_dong) VALUES ('HD02'), ('HD01')")
        Global.App.My.MyProject.Forms.RibbonForm = Nothing
        Dim f As New MonthlySalesReportForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub OpeningChoosesTheFirstContractAndAMonthGivesThePeriod()
        Using f = Open()
            Assert.Equal("HD01", f.ContractNumberLookup.EditValue)
            f.MonthEditor.Value = 2
            Dim y = f.FromDateEditor.DateTime.Year
            Assert.Equal(New Date(y, 2, 1), f.FromDateEditor.DateTime.Date)
            Assert.Equal(New Date(y, 3, 1).AddDays(-1), f.ToDateEditor.DateTime.Date)
        End Using
    End Sub

    <Fact>
    Public Sub PrintingAllCustomersLocksTheirLookupAndExitKeepsTheFormForLater()
        Using f = Open()
            f.PrintAllCustomersCheck.Checked = True
            Assert.True(f.CustomerLookup.ReadOnly)
            Assert.False(f.CustomerCodeLabel.Enabled)
            f.ExitButton.PerformClick()
            Assert.False(f.Visible)
            Assert.False(f.IsDisposed)
        End Using
    End Sub
End Class
