' The form takes a date range and the path of an .accdb export file, checks both, then opens a
' database connection and reports success. The print button drives the flow: it parses the dates
' into tu_ngay and den_ngay, then calls Open_Connection_Access. That method replaces any earlier
' connection and command held in cnn_access and csm_access. Picking a file in the dialog fills the
' path box, and that box's change handler copies the trimmed path into AccessFile.
Imports VBMsg.Msg
Imports System.Data.SqlClient
Imports VB_Shared_Method.SharedMethods

Public NotInheritable Class VoucherPrintForm3
    Dim cnn_access As SqlConnection
    Dim csm_access As SqlCommand
    Dim tu_ngay As Date
    Dim den_ngay As Date
    Dim tu_ngay_Init As Date

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Dim oExcel As Microsoft.Office.Interop.Excel.Application
    Dim Sub_Dir_Storage As String
    Dim Text_temp As String

    Private Sub VoucherPrintForm3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ProgressBar.Visible = False
        MonthComboBox.Enabled = True

        FromDateEdit.Text = Now.ToShortDateString
        ToDateEdit.Text = Now.ToShortDateString


    End Sub
    Private Sub Cmd_In_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButton.Click
        '-------------------------------------
        generate_command_Connect()
        '-----------------------------------
        Try
            ' CDate throws on text it cannot read as a date. The catch then shows one message and
            ' focuses whichever box fails IsDate, checking the start date first.
            tu_ngay = CDate(FromDateEdit.Text)
            den_ngay = CDate(ToDateEdit.Text)
        Catch
            Msg("Bạn phải định dạng lại phân ngày tháng hoặc ngày tháng chưa đúng chuẩn", "FF")

            If Not IsDate(FromDateEdit.Text) Then
                If IsAction Then FromDateEdit.Focus()
                Exit Sub
            End If
            If Not IsDate(ToDateEdit.Text) Then
                If IsAction Then ToDateEdit.Focus()
                Exit Sub
            End If
            Exit Sub
        End Try
        tu_ngay_Init = CDate("01/01/1970")
        '........................................
        ' Mo luon truc tiep file access
        '.................................
        ' Open_Connection_Access shows its own messages; the success message follows only an opened file.
        If Not Open_Connection_Access() Then Exit Sub
        Msg("Sao du lieu mau sang access2010 thanh cong rui Tuan oi !", "II")
        Exit Sub

    End Sub
    '--------------------------------------
    Private Function Open_Connection_Access() As Boolean
        ' A path made only of spaces counts as empty, so no connection is attempted.
        If AccessFileEdit.Text.Trim.Length = 0 Then
            Msg("Bạn phải chọn đường dẫn file kết xuất mới tiếp tục thực hiện được !" &
                      "" & vbCrLf &
                      "Vậy bạn nên chọn đường dẫn file kết xuất." & vbCr &
                      "", "II")


            ' Focus moves only when IsAction is true, and the method returns False either way.
            If AccessFileEdit IsNot Nothing Then
                If IsAction Then AccessFileEdit.Focus()
                Return False
            End If
            Return False
        End If

        Try
            ' The previous connection is disposed before a new one is made, so repeated clicks do
            ' not leave earlier connections open.
            If cnn_access IsNot Nothing Then cnn_access.Dispose()
            cnn_access = New SqlConnection(Get_Connection_Status_Access())
            cnn_access.Open()
            csm_access = New SqlCommand(Get_Connection_Status_Access(), cnn_access)
        Catch
            Msg("Bạn không kết nối đến file kết xuất được !" & vbCr & _
                      "" & vbCr & _
                      "Vậy bạn nên đóng lại và chọn đường dẫn file kết xuất.", "FF")

            Return False
        End Try
        Return True
    End Function

    Private Sub Cmd_Thoat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    Private Sub Txt_Tu_Ngay_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles FromDateEdit.KeyDown
        Dim CtrName As String
        Select Case e.KeyCode
            ' Key code 40 is the Down arrow. Switching on the sender's name lets one handler move
            ' focus to the other date box.
            Case 40
                CtrName = sender.Name
                Select Case CtrName
                    Case "FromDateEdit"
                        ToDateEdit.Focus()
                    Case "ToDateEdit"
                        FromDateEdit.Focus()
                End Select
        End Select
    End Sub

    Private Sub Cmd_Chon_File_Access_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Chon_File_Access.Click

        Open_File_Access1()

    End Sub
    Private Sub Open_File_Access1()
        Dim fd As New OpenFileDialog
        ' The trailing asterisk in *.Accdb* also matches extensions that only begin with accdb.
        fd.Filter = " File (*.Accdb*)|*.Accdb*"

        fd.FilterIndex = 1

        ' RestoreDirectory returns the working directory to where it was once the dialog closes.
        fd.RestoreDirectory = True

        ' Cancelling the dialog leaves the current path unchanged.
        If fd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            AccessFileEdit.Text = fd.FileName
        End If
    End Sub

    Private Sub AccessFileEdit_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles AccessFileEdit.TextChanged
        ' Every edit, whether typed or set by the dialog, refreshes AccessFile with the trimmed
        ' text.
        AccessFile = AccessFileEdit.Text.Trim()
    End Sub

End Class
