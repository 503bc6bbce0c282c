' Lists a server's databases and, after a confirmation, either detaches or drops the one selected.
' The action is chosen by Job.
Imports System.Data.SqlClient
Public Class DatabaseSelectForm

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf DatabaseSelectForm_Load
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ListButton.Click, AddressOf ListButton_Click
    End Sub

    ''' <summary>
    ''' Any value other than Drop detaches. Set this before the form is shown.
    ''' </summary>
    Friend Job As MaintenanceJob = MaintenanceJob.Detach

    Private Sub DatabaseSelectForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        Attempt(Sub() FillList(DatabaseListBox, Databases(ServerComboBox.Text)), True)
    End Sub

    Private Sub ListButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Attempt(Sub() FillList(DatabaseListBox, Databases(ServerComboBox.Text)))
    End Sub

    ''' <summary>Detaches (sp_detach_db) or drops the chosen database.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim name = CStr(DatabaseListBox.SelectedItem), server = ServerComboBox.Text
        ' CStr of a missing selection gives Nothing, which this line catches.
        If name Is Nothing Then MsgBox("Chưa chọn cơ sở dữ liệu") : Exit Sub
        If MsgBox(Text & " " & name & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub
        ' The name goes into DROP through Quote, and into sp_detach_db as the @dbname parameter.
        If Attempt(Sub() If Job = MaintenanceJob.Drop Then Query(server, "DROP DATABASE " & Quote(name), False) Else Query(server, "sp_detach_db", True, "@dbname", name)) Then
            ' The database is removed from the list only when Attempt reports success.
            DatabaseListBox.Items.Remove(name)
            MsgBox("Xong: " & Text & " " & name)
        End If
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

End Class
