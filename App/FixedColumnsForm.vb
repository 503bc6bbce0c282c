' Lets the user pick up to 26 staff rows from a grid into an ordered list, then publishes the
' chosen codes and captions through module fields. On load, V_DG_NHOM binds the grid to staff
' filtered by prefix and restores its saved layout, and closing saves the layouts again. Enter on
' the grid and the insert button both go through AddColumn, which rejects duplicates and updates
' the count box, as the delete buttons also do. MA_CGT, HOTEN and M_COLUM change only when OK is
' pressed.
Imports organizer = cl_border_cell_Grid.GridExtension.Organizer
Public NotInheritable Class FixedColumnsForm
    ''' <summary>
    ''' This is passed as the prefix on load, and while it is Nothing, V_DG_NHOM matches every staff
    ''' code.
    ''' </summary>
    Private sTienTo As String
    Private Shared opened_forms As List(Of WeakReference) = New List(Of WeakReference)
    Private Sub CmdThoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdThoat.Click
        Me.Close()
    End Sub


    Private Sub frm_init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call V_DG_NHOM(Lst_Nguon_Gridview, sTienTo)
    End Sub

    Private Sub frmBaoCao_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saves the layouts kept by the Organizer, so changes made to the grid restored in
        ' V_DG_NHOM carry over to the next opening.
        Organizer.SaveAllGridLayout(Organizer.GridLayouts)
    End Sub
    Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click

        Dim a() As String
        ' With an empty list this is ReDim a(-1), which gives a zero-length array, so OK then
        ' empties the published fields.
        ReDim a(Lst02.ItemCount - 1)
        Dim hoTenChon() As String
        ReDim hoTenChon(Lst02.ItemCount - 1)
        Dim m As Integer

        For i As Integer = 0 To Lst02.ItemCount - 1
            ' GetItemValue returns the Code because AddColumn sets ValueMember to Code, while
            ' ToString on the item gives its Caption.
            a(i) = Lst02.GetItemValue(i)
            hoTenChon(i) = Lst02.Items.Item(i).ToString()
        Next
        M_COLUM = Lst02.ItemCount
cont:
        m = a.Length
        If (m > M_COLUM) And (M_COLUM > 26) Then
            Array.Resize(a, a.Length - 1)
            Array.Resize(hoTenChon, a.Length - 1)
            GoTo cont
        End If
        If (m > M_COLUM) And (M_COLUM <= 26) Then
            Array.Resize(a, a.Length - 1)
            Array.Resize(hoTenChon, a.Length - 1)
            GoTo cont
        End If
        ' Array.Resize takes the module array by reference, so HOTEN is replaced by one sized to
        ' the selection before the copy.
        Array.Resize(HOTEN, hoTenChon.Length)
        For i As Integer = 0 To hoTenChon.Length - 1
            HOTEN(i) = hoTenChon(i)
        Next

        Array.Resize(MA_CGT, a.Length)
        For i As Integer = 0 To a.Length - 1
            MA_CGT(i) = a(i)
        Next

        Me.Close()
    End Sub


    Private Sub CmdXoa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdXoa.Click
        ' With no selection nothing is removed, but the count box is still refreshed.
        If Lst02.SelectedIndex >= 0 Then Lst02.Items.RemoveAt(Lst02.SelectedIndex)
        _txt_socot_codinh.Text = CStr(Lst02.ItemCount)
    End Sub

    Private Sub CmdXoaHet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdXoaHet.Click
        Lst02.Items.Clear()
        _txt_socot_codinh.Text = "0"
    End Sub
    Private Sub Lst02_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Lst02.KeyDown
        ' Going through the button updates the count box the same way.
        If e.KeyCode = Keys.Delete Then CmdXoa.PerformClick()
    End Sub

    Private Sub frmBaoCao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown, Lst_Nguon.KeyDown
        ' Enter on the list adds its focused row as the last column (26 at most, A to Z).
        If sender Is Lst_Nguon AndAlso e.KeyCode = Keys.Enter Then AddColumn(Lst02.ItemCount)

    End Sub

    Private Sub CmdChenVaoGiua_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdChenVaoGiua.Click
        ' SelectedIndex is -1 when nothing is selected, so the column goes to the top; with index
        ' 2 it lands before the current third item.
        AddColumn(Math.Max(Lst02.SelectedIndex, 0))
    End Sub

    ''' <summary>The focused row of the list as a column at the position, once and up to 26 columns.</summary>
    Private Sub AddColumn(ByVal position As Integer)
        Dim h = Lst_Nguon_Gridview.FocusedRowHandle
        ' A negative handle means there is no focused data row, as in an empty grid.
        If h < 0 OrElse Lst02.ItemCount >= 26 Then Return
        Dim item As New FixedColumn With {.Code = CStr(Lst_Nguon_Gridview.GetRowCellValue(h, "Ma")), .Caption = CStr(Lst_Nguon_Gridview.GetRowCellValue(h, "Ten"))}
        ' Each code may appear only once, so adding the same staff a second time does nothing.
        If Lst02.Items.Cast(Of FixedColumn)().Any(Function(x) x.Code = item.Code) Then Return
        Lst02.ValueMember = "Code"
        ' Clamping lets ItemCount mean append; with 3 items, a position of 5 becomes 3.
        Lst02.Items.Insert(Math.Min(position, Lst02.ItemCount), item)
        _txt_socot_codinh.Text = CStr(Lst02.ItemCount)
    End Sub

End Class

''' <summary>The columns FixedColumnsForm fixes for a report: their codes (MA_CGT), captions (HOTEN) and count (M_COLUM).</summary>
Friend Module FixedColumns
    Friend M_COLUM As Integer
    Friend MA_CGT As String() = {}
    Friend HOTEN As String() = {}

    ''' <summary>The staff (dmnv) whose code starts with the prefix (all when none) into the view: Ma, Ten; its layout kept by the Organizer.</summary>
    Friend Sub V_DG_NHOM(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal prefix As String)
        ' The prefix goes in as a parameter with a trailing wildcard, so "NV" becomes "NV%" and
        ' Nothing becomes "%", which matches all rows.
        view.GridControl.DataSource = AccQuery("SELECT Ma_nv AS Ma, Ho_va_Ten AS Ten FROM dmnv WHERE Ma_nv LIKE @p0 ORDER BY Ma_nv", {If(prefix, "") & "%"})
        ' The layout is restored after binding so that it applies to the bound columns.
        cl_border_cell_Grid.GridExtension.Organizer.RestoreGridLayout(view, IO.Path.Combine(ExcelFolder, "FixedColumnsForm.xml"))
    End Sub
End Module

''' <summary>An item of FixedColumnsForm's list: shows its caption, gives its code.</summary>
Friend Class FixedColumn
    Public Property Code As String
    Public Property Caption As String
    ''' <summary>
    ''' The list shows this text, and CmdOK reads it back as the HOTEN entry.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Caption
    End Function
End Class
