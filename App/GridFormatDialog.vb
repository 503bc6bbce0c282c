Partial Public Class GridFormatDialog

    ''' <summary>
    ''' Every ValueChanged handler below feeds Sample, so the colour previews follow each edit,
    ''' including values loaded from settings at Load time.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' These must follow InitializeComponent, which creates the editors; attached earlier, the
        ' fields would still be Nothing.
        AddHandler Me.Load, AddressOf GridFormatDialog_Load
        AddHandler Me.KeyDown, AddressOf GridFormatDialog_KeyDown
        AddHandler CellTextColorEditor.ValueChanged, AddressOf CellTextColorEditor_ValueChanged
        AddHandler CellBackColorEditor.ValueChanged, AddressOf CellBackColorEditor_ValueChanged
        AddHandler GridTextColorEditor.ValueChanged, AddressOf GridTextColorEditor_ValueChanged
        AddHandler GridBackColorEditor.ValueChanged, AddressOf GridBackColorEditor_ValueChanged
        AddHandler ColumnTextColorEditor.ValueChanged, AddressOf ColumnTextColorEditor_ValueChanged
        AddHandler ColumnBackColorEditor.ValueChanged, AddressOf ColumnBackColorEditor_ValueChanged
        AddHandler UseDefaultCheckEditor.CheckedChanged, AddressOf UseDefaultCheckEditor_CheckedChanged
    End Sub

    Private Sub ExitButton_Click(sender As Object, e As EventArgs) Handles ExitButton.Click
        ' Closes the dialog without saving, and the disposed form cannot be shown again.
        Me.Dispose()
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click

        ' OK saves the settings but does not close the dialog here.
        GhiRegistry_BaoCaoChiTieuKinhDoanhTheoThang()

    End Sub


    ''' <summary>
    ''' These names are in the form that Color.FromName takes, which is how pick and Sample turn
    ''' editor text into colours.
    ''' </summary>
    Friend Shared ReadOnly ColorNames As Object() = {"Black", "White", "Red", "Blue", "Navy", "Green", "Yellow", "LightYellow", "LightGray", "Silver"}
    ''' <summary>
    ''' This is the prefix of every settings key, joined to an editor's index, for example
    ''' "BaoCaoChiTieuKinhDoanhTheoThang.4" for ColumnTextColorEditor.
    ''' </summary>
    Private Const Section = "BaoCaoChiTieuKinhDoanhTheoThang"
    ''' <summary>
    ''' This stays Nothing until Load runs, so FocusedColumn and the save step find no grid before
    ''' then.
    ''' </summary>
    Private View As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>The editors whose values are kept in the database's settings (HT_ThietLap), by their place here.</summary>
    Private Function Editors() As Control()
        ' An editor's position in this array is its key suffix, so reordering or inserting entries
        ' makes saved values load into different editors.
        Return {RowHeightEditor, FontSizeEditor, HeaderFontSizeEditor, ActiveCellFontSizeEditor, ColumnTextColorEditor, ColumnBackColorEditor, GridTextColorEditor, GridBackColorEditor, CellTextColorEditor, CellBackColorEditor}
    End Function

    ''' <summary>The settings written last; the focused column of the grid on the form opened last (GridTools.TargetView): its caption and width.</summary>
    Private Sub GridFormatDialog_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Editors() builds a new array on each call, but the controls in it are the same, so the
        ' index still matches the key.
        For i = 0 To Editors().Length - 1
            Editors()(i).Text = FGetSetting(SqlConn, Section & "." & i)
        Next
        View = TargetView(Me)
        Dim col = FocusedColumn()
        ' In a single-line If, both statements after Then are conditional, so neither title nor
        ' width is touched when no column was found.
        If col IsNot Nothing Then TitleEditor.Text = col.Caption : WidthEditor.Value = col.Width
    End Sub

    Private Function FocusedColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Dim g = View?.GridControl
        ' With no grid or no current cell, the first visible column stands in; with no view at
        ' all, the result is Nothing.
        If g Is Nothing OrElse g.CurrentCell Is Nothing Then Return If(View?.Columns.FirstOrDefault(Function(c) c.Visible), Nothing)
        ' The current cell's column is matched to a view column by its data property name; a name
        ' with no match gives Nothing.
        Return View.Columns.ColumnByFieldName(g.CurrentCell.OwningColumn.DataPropertyName)
    End Function

    ''' <summary>Writes the settings and puts them on the grid: the focused column's caption, width, format and colours, the grid's row height, font sizes and colours.</summary>
    Private Sub GhiRegistry_BaoCaoChiTieuKinhDoanhTheoThang()
        For i = 0 To Editors().Length - 1
            ' Deleting before inserting keeps one row per key, and this runs before the grid
            ' check, so settings are stored even when no grid is open.
            AccExec("DELETE FROM HT_ThietLap WHERE Ma_Thiet_Lap = @p0; INSERT INTO HT_ThietLap (Ma_Thiet_Lap, Gia_Tri) VALUES (@p0, @p1)", Section & "." & i, Editors()(i).Text)
        Next
        Dim g = View?.GridControl, col = FocusedColumn()
        If g Is Nothing Then
            MsgBox("Không có lưới nào đang mở.", MsgBoxStyle.Exclamation)
            Return
        End If
        ' Empty text skips the setter, leaving that colour on the grid as it was.
        Dim pick = Sub(box As Control, apply As Action(Of Color)) If box.Text <> "" Then apply(Color.FromName(box.Text))
        ' Zero or less falls back to the grid's own font size: an editor at 0 on an 8.25-point
        ' grid gives 8.25; CDec of Nothing is 0 and falls back the same way.
        Dim size = Function(box As Infragistics.Win.UltraWinEditors.UltraNumericEditor) CSng(If(CDec(box.Value) > 0, CDec(box.Value), CDec(g.Font.Size)))
        If col IsNot Nothing Then
            col.Caption = TitleEditor.Text
            ' A zero width leaves the column's width unchanged.
            If CInt(WidthEditor.Value) > 0 Then col.Width = CInt(WidthEditor.Value)
            ' Format and column colours go on the matching DataGridView column's default cell
            ' style, found by data property name.
            Dim dc = g.Columns.Cast(Of DataGridViewColumn)().FirstOrDefault(Function(x) x.DataPropertyName = col.FieldName)
            If dc IsNot Nothing Then
                dc.DefaultCellStyle.Format = FormatEditor.Text
                pick(ColumnTextColorEditor, Sub(c) dc.DefaultCellStyle.ForeColor = c) : pick(ColumnBackColorEditor, Sub(c) dc.DefaultCellStyle.BackColor = c)
            End If
        End If
        ' RowTemplate only shapes rows added later, so the loop after it resizes the rows already
        ' present, even when the height was left at 0.
        If CInt(RowHeightEditor.Value) > 0 Then g.RowTemplate.Height = CInt(RowHeightEditor.Value)
        For Each r As DataGridViewRow In g.Rows : r.Height = g.RowTemplate.Height : Next
        ' The fonts are replaced on every save, at the fallback size where an editor is empty.
        g.DefaultCellStyle.Font = New Font(g.Font.FontFamily, size(FontSizeEditor))
        g.ColumnHeadersDefaultCellStyle.Font = New Font(g.Font.FontFamily, size(HeaderFontSizeEditor), FontStyle.Bold)
        pick(GridTextColorEditor, Sub(c) g.DefaultCellStyle.ForeColor = c) : pick(GridBackColorEditor, Sub(c) g.DefaultCellStyle.BackColor = c)
        ' The two cell colours are used only as the selection colours, not as plain cell colours.
        pick(CellTextColorEditor, Sub(c) g.DefaultCellStyle.SelectionForeColor = c) : pick(CellBackColorEditor, Sub(c) g.DefaultCellStyle.SelectionBackColor = c)
        g.Invalidate()
    End Sub

    Private Sub GridFormatDialog_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Enter moves focus to the next editor as Tab would.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    ''' <summary>A sample label in the colour chosen (text or back).</summary>
    Private Sub Sample(ByVal box As Control, ByVal label As Control, ByVal back As Boolean)
        ' Color.Empty returns the label's colour to its default, so clearing an editor also clears
        ' its preview.
        Dim c = If(box.Text = "", Color.Empty, Color.FromName(box.Text))
        If back Then label.BackColor = c Else label.ForeColor = c
    End Sub

    Private Sub CellTextColorEditor_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Sample(CellTextColorEditor, SampleLabel9, False)
    End Sub

    Private Sub CellBackColorEditor_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Sample(CellBackColorEditor, SampleLabel9, True)
    End Sub

    Private Sub GridTextColorEditor_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Sample(GridTextColorEditor, SampleLabel8, False)
    End Sub

    Private Sub GridBackColorEditor_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Sample(GridBackColorEditor, SampleLabel8, True)
    End Sub

    Private Sub ColumnTextColorEditor_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Sample(ColumnTextColorEditor, SampleLabel7, False)
    End Sub

    Private Sub ColumnBackColorEditor_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Sample(ColumnBackColorEditor, SampleLabel7, True)
    End Sub

    ''' <summary>Ticked: the editors emptied, so that Ghi writes no colour or size of its own.</summary>
    Private Sub UseDefaultCheckEditor_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Unticking restores nothing: the emptied values stay until typed again or reloaded.
        If UseDefaultCheckEditor.Checked Then
            For Each c In Editors()
                c.Text = ""
            Next
        End If
    End Sub
End Class
