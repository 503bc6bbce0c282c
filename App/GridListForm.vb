' Edits the HT_ThietLap settings table in a grid. Load fills a DataTable through an adapter that a
' command builder equips for writing. FormClosing commits pending edits, writes the changes back
' and disposes the connection. F12 closes the list and then calls ClosableGridForm.on_fn.
Imports System.Data
Imports System.Data.SqlClient
Public NotInheritable Class GridListForm
    Inherits Form

    Dim dtgrid As DataTable, da As SqlDataAdapter, cnn As SqlConnection, FormSQLText As String

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf GridListForm_Load
    End Sub

    Private Sub HandleGridKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MainGrid.KeyDown
        If e.KeyCode = Keys.F12 Then
            Me.Close()
            ' Close raises FormClosing before returning, so the settings are already written when
            ' on_fn runs.
            ClosableGridForm.on_fn()
        End If
    End Sub
     

    ''' <summary>The program's settings (HT_ThietLap) in the grid, edited in place and kept when the list closes.</summary>
    Private Sub GridListForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        FormSQLText = "SELECT Ma_Thiet_Lap, Gia_Tri FROM HT_ThietLap ORDER BY Ma_Thiet_Lap"
        cnn = NewConnection()
        da = New SqlDataAdapter(FormSQLText, cnn)
        ' The builder needs no variable of its own. It attaches to da and derives INSERT, UPDATE
        ' and DELETE from the single-table SELECT when Update runs.
        Dim builder As New SqlCommandBuilder(da)
        dtgrid = New DataTable
        da.Fill(dtgrid)
        MainGrid.DataSource = dtgrid
        MainGrid.AllowUserToAddRows = True
    End Sub

    Private Sub GridListForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        MainGrid.EndEdit()
        For i = 0 To MainGridView.RowCount - 1
            MainGridView.GetDataRow(i).EndEdit()
        Next
        ' Update writes only rows whose state is Added, Modified or Deleted. Without the EndEdit
        ' calls above, a value still being typed would not be saved.
        da.Update(dtgrid)
        cnn.Dispose()
    End Sub
End Class
