''' <summary>
''' Lets the user move server databases between a source list and an update list, then runs the
''' chosen updates on every database in the update list. Load fills the source list and sets mtencot
''' to ma_cong_trinh, which OK later uses as the column name. A database moves by double-click, by
''' Enter or by Select all. Each single move adds the item to one list and removes it from the
''' other, so an item never sits in both. OK runs the schema update once over all listed names when
''' that option is checked, then adds the column and capitalizes item codes per database as checked.
''' </summary>
Public NotInheritable Class DatabaseUpdateForm2
    Private mtencot As String

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub DatabaseUpdateForm2_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        mtencot = "ma_cong_trinh"
        List_db_Nguon.Items.AddRange(ServerDatabases().ToArray())

    End Sub

    ''' <summary>
    ''' Esc closes the form only while the source database list has focus.
    ''' </summary>
    Private Sub List_db_Nguon_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles List_db_Nguon.KeyDown
        If e.KeyCode = Keys.Escape Then

            Me.Close()

        End If
    End Sub


    Private Sub CmdThoat_Click(sender As System.Object, e As System.EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub



    Private Sub List_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles List_db_Nguon.DoubleClick, UpdateDatabaseList.DoubleClick
        ' The target list is picked by which control raised the event, so this one handler moves
        ' items in both directions.
        Dim src = CType(sender, DevExpress.XtraEditors.ListBoxControl), dst = If(sender Is List_db_Nguon, UpdateDatabaseList, List_db_Nguon)
        ' With nothing selected, nothing moves.
        If src.SelectedItem Is Nothing Then Return
        dst.Items.Add(src.SelectedItem)
        src.Items.Remove(src.SelectedItem)
    End Sub

    ''' <summary>
    ''' Enter reuses the double-click move. List_db_Nguon's KeyDown also drives the Esc handler, so
    ''' both handlers see every key pressed there.
    ''' </summary>
    Private Sub List_Enter(ByVal sender As Object, ByVal e As KeyEventArgs) Handles List_db_Nguon.KeyDown, UpdateDatabaseList.KeyDown
        If e.KeyCode = Keys.Enter Then List_DoubleClick(sender, e)
    End Sub

    Private Sub SelectAllButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllButton.Click
        ' The items are copied into an array before Clear, so the moved set survives the source
        ' list being emptied.
        UpdateDatabaseList.Items.AddRange(List_db_Nguon.Items.Cast(Of Object)().ToArray())
        List_db_Nguon.Items.Clear()
    End Sub

    ''' <summary>On each database of the list: the program's schema, the project code column (mtencot) in the voucher lines, item codes in capitals, as checked.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        Dim dbs = UpdateDatabaseList.Items.Cast(Of Object)().Select(Function(x) CStr(x)).ToList()
        ' With the schema option off, UpdateDatabases is not called and the label is blanked.
        InfoLabel.Text = If(SmartProCheckEdit.Checked, UpdateDatabases(dbs, Schema.FilePath, ProgressBar), "")
        For Each db In dbs
            If ProjectCheckEdit.Checked Then AddColumn(db, "Ct", mtencot)
            If AutoCapitalizeCheckEdit.Checked Then
                ' Both statements run in one batch on this database, so dmvt.Ma_vt and Ct.ma_vt
                ' end in the same case; for example, "ab1" becomes "AB1" in both.
                Using cn = NewConnection(db), cmd As New SqlClient.SqlCommand("UPDATE dmvt SET Ma_vt = UPPER(Ma_vt); UPDATE Ct SET ma_vt = UPPER(ma_vt)", cn)
                    cmd.ExecuteNonQuery()
                End Using
            End If
        Next
    End Sub
End Class
