Imports System.IO
Imports System.Data.SqlClient
''' <summary>
''' Replaces text in the active server column and in five columns of [_OTHER_CATEGORIES], after the
''' user confirms.
''' </summary>
Public NotInheritable Class TextReplaceForm
#Region "----------------------------------------------------------------------------DEFINE CODE"

    Dim adoConnection As ADODB.Connection

#End Region

    Public Sub New()
        InitializeComponent()
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler Me.FormClosed, AddressOf Form_FormClosed
    End Sub

#Region "----------------------------------------------------------------------------- SUB LOAD"
    Private Sub Frm_XulythayxoaLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        strLastDirectory = System.IO.Directory.GetCurrentDirectory
        TableNameLabel.Text = ActiveTable()
        ColumnNameLabel.Text = strActiveServerField

    End Sub
#End Region

#Region "----------------------------------------------------------------------------SUB KHI BAM NUT OK "

    Private Sub Cmdxuly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcessButton.Click
        ' Reads go through adoConnection and the updates through Con, so both are opened here.
        ConnectADO()
        ConnectData()
        Dim rowcount As Integer
        Dim strrowcount As String = ""
        Dim rowsonguon As Integer
        Dim strxulythaymauten As String
        Dim strkyhieukieumau As String
        Dim xutridenexcel As Integer
        Dim columncoutcot As Integer
        Dim progress As Integer
        ProgressBar.Position = 0
        ' The table and column chosen in the table list (its name and strActiveServerField).
        strXacdinhbangcanxuatdenexcel()
        If strBanggoc = "" OrElse strActiveServerField = "" Then MsgBox("Chọn bảng và cột trong Danh sách bảng dữ liệu (nhấn đúp vào cột).", MsgBoxStyle.Exclamation) : Return
        ' The copy the count below is checked against: made from the table before its first replace.
        If AccQuery("SELECT name FROM sysobjects WHERE name = @p0", {strBanggoc & "_BACKUP"}).Rows.Count = 0 Then AccExec("SELECT * INTO [" & strBanggoc & "_BACKUP] FROM " & strServerTable)
        rs_Get_normal("select " & strCotgoc & " from " & strServerTable, adoConnection)
        rowcount = rs.RecordCount
        rs.Close()

        ' STR pads the count to ten characters, so 42 becomes eight spaces followed by 42.
        ' Assigning that to an Integer drops the spaces and gives 42.
        strrowcount = "select substring(str(count(*)),1,10) as Numrows from [" & strBanggoc & "_BACKUP" & "]"
        rs_Get_normal(strrowcount, adoConnection)
        rowsonguon = rs("Numrows").Value
        rs.Close()

        strxulythaymauten = strCotgoc
        strkyhieukieumau = ReplaceTextBox.Text

        xutridenexcel = MsgBox("Xuly thayma_ten PT:" & " " & ColumnNameLabel.Text & " " & "Tren Bang :" & " " & "[" & TableNameLabel.Text & "] ", vbQuestion + vbYesNo + vbDefaultButton1, "Convert Survey to Survey Pro")
        ' Answering No exits before any update. Yes is the default button.
        If xutridenexcel = vbNo Then
            Exit Sub
        End If

        ' Updates run only when the count read from the active table equals the row count of the
        ' _BACKUP table. Otherwise the click ends with no message.
        If rowsonguon = rowcount Then
            strXacdinhbangcanxuatdenexcel()
            Dim CMD As New SqlCommand
            Dim sQLCommand As New SqlCommand
            With CMD
                .Connection = Con
                ' The find and replace texts are sent as parameters, so apostrophes in them need
                ' no escaping; only the column name is spliced in. With no WHERE clause, every row
                ' is updated.
                .CommandText = "Update " & strServerTable _
                & " Set " & strxulythaymauten & "= REPLACE(" & strxulythaymauten & ", @TimChu, @ThayChu)"
                .Parameters.AddWithValue("@TimChu", FindTextBox.Text)
                .Parameters.AddWithValue("@ThayChu", strkyhieukieumau)
                .ExecuteNonQuery()

            End With
            With sQLCommand
                .Connection = Con
                ' Five UPDATE statements run as one batch that shares both parameters. They are
                ' not in a transaction, so if a later one fails, the earlier ones stay applied.
                .CommandText = "UPDATE [_OTHER_CATEGORIES] SET [Ma_LUAN] = REPLACE([Ma_LUAN], @TimChu, @ThayChu)" _
                            & "UPDATE [_OTHER_CATEGORIES] SET [Ma_KHAC] = REPLACE([Ma_KHAC], @TimChu, @ThayChu)" _
                            & "UPDATE [_OTHER_CATEGORIES] SET [Bang] = REPLACE([Bang], @TimChu, @ThayChu)" _
                            & "UPDATE [_OTHER_CATEGORIES] SET [MA_CAUHOI] = REPLACE([MA_CAUHOI], @TimChu, @ThayChu)" _
                            & "UPDATE [_OTHER_CATEGORIES] SET [MA_BANG] = REPLACE([MA_BANG], @TimChu, @ThayChu)"
                .Parameters.AddWithValue("@TimChu", FindTextBox.Text)
                .Parameters.AddWithValue("@ThayChu", strkyhieukieumau)
                .ExecuteNonQuery()
            End With

            ProgressBar.Position = 0
        End If
    End Sub

#End Region

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        SendKeys.Send("{TAB}")
    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If adoConnection IsNot Nothing Then adoConnection.Close()
    End Sub
End Class
