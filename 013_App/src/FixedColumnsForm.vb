Imports organizer = cl_border_cell_Grid.GridExtension.Organizer
''' <summary>
''' Dialog for choosing report columns. OK copies the list's codes into MA_CGT, captions into HOTEN
''' and the count into M_COLUM.
''' </summary>
Public NotInheritable Class FixedColumnsForm
    Private sTienTo As String
    Private Shared opened_forms As List(Of WeakReference) = New List(Of WeakReference)
    Private Sub CmdThoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdThoat.Click
        Me.Close()
    End Sub


    Private Sub frm_init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call V_DG_NHOM(Lst_Nguon_Gridview, sTienTo)
    End Sub

    Private Sub frmBaoCao_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including Cancel and after OK, so grid layouts are saved either
        ' way.
        Organizer.SaveAllGridLayout(Organizer.GridLayouts)
    End Sub
    Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click

        Dim a() As String
        ' With an empty list this is ReDim a(-1), a zero-length array, so OK then empties MA_CGT
        ' and HOTEN.
        ReDim a(Lst02.ItemCount - 1)
        Dim hoTenChon() As String
        ReDim hoTenChon(Lst02.ItemCount - 1)
        Dim m As Integer

        For i As Integer = 0 To Lst02.ItemCount - 1
            a(i) = Lst02.GetItemValue(i)
            ' Code and caption share index i, keeping MA_CGT and HOTEN aligned.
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
        Array.Resize(HOTEN, hoTenChon.Length)
        For i As Integer = 0 To hoTenChon.Length - 1
            HOTEN(i) = hoTenChon(i)
        Next

        Array.Resize(MA_CGT, a.Length)
        For i As Integer = 0 To a.Length - 1
            MA_CGT(i) = a(i)
        Next

        ' Closing raises FormClosing, which saves the grid layouts.
        Me.Close()
    End Sub


    Private Sub CmdXoa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdXoa.Click
    End Sub

    Private Sub CmdXoaHet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdXoaHet.Click
    End Sub
    Private Sub Lst02_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Lst02.KeyDown
    End Sub

    Private Sub frmBaoCao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown, Lst_Nguon.KeyDown


    End Sub

    Private Sub CmdChenVaoGiua_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdChenVaoGiua.Click
    End Sub

End Class
