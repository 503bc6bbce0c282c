' Exports one month's sales to Excel for the month picked in the combo box, always within the year
' of G.Von_bang_ngay. Print computes the month's first and last day. It then fetches either
' per-item totals through RevGroup or invoice lines through RevLines, and passes the table to
' RevExcel with a file name and title. Entering the combo with nothing selected preselects the
' working month. Changing the selection refreshes the date-range label with the same bounds Print
' uses.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices


Public NotInheritable Class PrintTemplateForm

    Dim cnn As SqlConnection

    Dim cmd As SqlCommand
    Dim myApp As Microsoft.Office.Interop.Excel.Application
    Dim myWorkbook As Microsoft.Office.Interop.Excel.Workbook
    Dim mySheet As Microsoft.Office.Interop.Excel.Worksheet


    Dim tenct As String
    Dim mann As String
    Dim masp As String
    Dim makhachhang As String
    Dim tenkh As String
    Dim sohd As String
    Dim ngay As String
    Dim chuoiTam As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler MonthComboBox.Enter, AddressOf MonthComboBox_Enter
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
    End Sub


    ''' <summary>The month's sales written in the template chosen: the invoice list (line by line), or the sums item by item.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        If MonthComboBox.SelectedIndex < 0 Then MsgBox("Chưa chọn tháng.", MsgBoxStyle.Exclamation) : Return
        ' SelectedIndex is zero-based, so index 1 gives 1 February; adding a month and subtracting
        ' a day gives the last day of February, 28 or 29 depending on the year.
        Dim d1 = New Date(G.Von_bang_ngay.Year, MonthComboBox.SelectedIndex + 1, 1), d2 = d1.AddMonths(1).AddDays(-1)
        ngay = d1.ToString("MM/yyyy")
        ' Only the second template option (index 1) chooses the per-item report; any other
        ' selection, including none, produces the invoice list.
        Dim byItem = TemplateRadioGroup.SelectedIndex = 1
        Dim t = If(byItem, RevGroup(d1, d2, "", "s.ma_vt", "v.Ten_vt", "", New List(Of Object)), RevLines(d1, d2, "", "", New List(Of Object)))
        ' The file name ends in the yyyyMM form of the month, so March yields a name ending in 03,
        ' while the title shows MM/yyyy.
        RevExcel(myApp, t, If(byItem, "doanh_thu_mat_hang_", "bang_ke_hoa_don_") & d1.ToString("yyyyMM"), If(byItem, "DOANH THU THEO MẶT HÀNG THÁNG ", "BẢNG KÊ HOÁ ĐƠN BÁN HÀNG THÁNG ") & ngay)
        ' The bar is forced to its maximum once RevExcel returns.
        ProgressBar.Position = ProgressBar.Properties.Maximum
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim d1 = New Date(G.Von_bang_ngay.Year, MonthComboBox.SelectedIndex + 1, 1)
        Label4.Text = "Từ " & AccDateText(d1) & " đến " & AccDateText(d1.AddMonths(1).AddDays(-1))
    End Sub

    ''' <summary>Entering the month box with none chosen takes the working month.</summary>
    Private Sub MonthComboBox_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Month is 1-based and the combo index 0-based, hence the minus one.
        If MonthComboBox.SelectedIndex < 0 Then MonthComboBox.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Focus landing on the progress bar is redirected to Print.
        PrintButton.Focus()
    End Sub
End Class
