' Lists every table column from INFORMATION_SCHEMA.COLUMNS in a grid whose cells cannot be edited.
' A double-click stores the chosen table and column in strActiveServerTable and
' strActiveServerField for other forms, then shows the choice in the window title.
Imports System.Data
Imports System.Data.SqlClient
Public NotInheritable Class TableListForm
    Inherits DevExpress.XtraEditors.XtraForm

    Dim dtgrid As DataTable, da As SqlDataAdapter, cnn As SqlConnection

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf TableListForm_Load
    End Sub

    Private Sub HandleGridKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MainGrid.KeyDown
        If e.KeyCode = Keys.F12 Then Me.Close()
    End Sub


    ''' <summary>Every column of every table and view of the working database.</summary>
    Private Sub TableListForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Rows sort by table, then by each table's column position, so a table's columns stay
        ' together in declared order. The empty array means the query takes no parameters.
        dtgrid = AccQuery("SELECT TABLE_NAME, COLUMN_NAME, DATA_TYPE FROM INFORMATION_SCHEMA.COLUMNS ORDER BY TABLE_NAME, ORDINAL_POSITION", {})
        MainGridView.OptionsBehavior.Editable = False
        MainGrid.DataSource = dtgrid
    End Sub

    ''' <summary>The table and column double-clicked become the ones that the replace forms work on.</summary>
    Private Sub MainGridView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles MainGridView.DoubleClick
        ' A negative handle means no data row is focused, for example a group row, so nothing is
        ' chosen.
        If MainGridView.FocusedRowHandle < 0 Then Return
        ' Builds a bracketed four-part name: with server S, database D and table dmvt it becomes
        ' [S].[D].[dbo].[dmvt].
        strActiveServerTable = "[" & ConnectionStrings.ServerName & "].[" & ConnectionStrings.DatabaseName & "].[dbo].[" & CStr(MainGridView.GetFocusedRowCellValue("TABLE_NAME")) & "]"
        strActiveServerField = CStr(MainGridView.GetFocusedRowCellValue("COLUMN_NAME"))
        Text = "Đã chọn: " & ActiveTable() & "." & strActiveServerField
    End Sub
End Class
