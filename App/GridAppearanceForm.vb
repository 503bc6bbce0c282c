Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports System.Drawing.Text

Public NotInheritable Class GridAppearanceForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' InitializeComponent creates the controls, so handlers must be attached after it; before,
        ' these fields are still Nothing and AddHandler would throw.
        AddHandler Load, AddressOf GridAppearanceForm_Load
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler CloseButton.Click, AddressOf CloseButton_Click
        ' Wiring is by AddHandler, not Handles, so adding a Handles clause too would run the
        ' handler twice.
        AddHandler FocusRowTextColor.Enter, AddressOf FocusRowTextColor_Enter
        AddHandler FocusRowBackColor2.Enter, AddressOf FocusRowBackColor2_Enter
        AddHandler FocusRowBackColor1.Enter, AddressOf FocusRowBackColor1_Enter
        AddHandler GridTextColor.Enter, AddressOf GridTextColor_Enter
        AddHandler GridBackColor.Enter, AddressOf GridBackColor_Enter
        AddHandler HeaderTextColor.Enter, AddressOf HeaderTextColor_Enter
        AddHandler HeaderBackColor.Enter, AddressOf HeaderBackColor_Enter
        AddHandler FocusRowFontSizeEdit.Enter, AddressOf FocusRowFontSizeEdit_Enter
        AddHandler GridFontSizeEdit.Enter, AddressOf GridFontSizeEdit_Enter
        AddHandler HeaderFontSizeEdit.Enter, AddressOf HeaderFontSizeEdit_Enter
        AddHandler DefaultCheck.CheckedChanged, AddressOf DefaultCheck_CheckedChanged
    End Sub

    Private Target As GridControl

    ''' <summary>The grid on the form opened last (GridTools.TargetView): its names, present colours and sizes and whether it shows its footer.</summary>
    Private Sub GridAppearanceForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' TargetView is given this form; when it returns Nothing, Target stays Nothing, so Preview
        ' draws nothing and Save only shows its warning.
        Dim view = TargetView(Me)
        If view Is Nothing Then Return
        Target = view.GridControl
        FormNameEdit.Text = Target.FindForm().Name : GridNameEdit.Text = Target.Name : SourceTableNameEdit.Text = TargetName(view)
        Dim cell = Target.DefaultCellStyle, head = Target.ColumnHeadersDefaultCellStyle
        ' When a style has no font of its own, If() falls back to the grid's font, so the size box
        ' always shows a number; with a 9pt grid font and no header font it shows "9".
        HeaderBackColor.Color = head.BackColor : HeaderTextColor.Color = head.ForeColor : HeaderFontSizeEdit.Text = CStr(If(head.Font, Target.Font).Size)
        GridBackColor.Color = cell.BackColor : GridTextColor.Color = cell.ForeColor : GridFontSizeEdit.Text = CStr(If(cell.Font, Target.Font).Size)
        ' Both focus-row back colour editors start from the same selection colour, and only the
        ' first of them is read by Preview and Save.
        FocusRowBackColor1.Color = cell.SelectionBackColor : FocusRowBackColor2.Color = cell.SelectionBackColor : FocusRowTextColor.Color = cell.SelectionForeColor
        ' The focus-row size is copied from the cell size, as the styles read here hold no
        ' separate focus-row font.
        FocusRowFontSizeEdit.Text = GridFontSizeEdit.Text : RowHeightEdit.Text = CStr(Target.RowTemplate.Height) : TotalCheck.Checked = view.OptionsView.ShowFooter
        Preview()
    End Sub

    ''' <summary>
    ''' The size box's text is parsed with the current culture and used only when it is a positive
    ''' number; otherwise the grid font's size is used. So "10.5" gives 10.5, while "0", "" or "abc"
    ''' give the grid's size.
    ''' </summary>
    Private Function Size(ByVal edit As DevExpress.XtraEditors.TextEdit) As Single
        Dim s As Single
        Return If(Single.TryParse(edit.Text, s) AndAlso s > 0, s, Target.Font.Size)
    End Function

    ''' <summary>The preview lines in the chosen colours and sizes.</summary>
    Private Sub Preview()
        ' Target is Nothing until Load has found a grid.
        If Target Is Nothing Then Return
        ' The preview takes its font family from this form, while Save takes the grid's family, so
        ' only the sizes and colours are sure to match.
        PreviewHeaderLabel.BackColor = HeaderBackColor.Color : PreviewHeaderLabel.ForeColor = HeaderTextColor.Color : PreviewHeaderLabel.Font = New Font(Font.FontFamily, Size(HeaderFontSizeEdit), FontStyle.Bold)
        PreviewGridLabel.BackColor = GridBackColor.Color : PreviewGridLabel.ForeColor = GridTextColor.Color : PreviewGridLabel.Font = New Font(Font.FontFamily, Size(GridFontSizeEdit))
        PreviewRowLabel.BackColor = FocusRowBackColor1.Color : PreviewRowLabel.ForeColor = FocusRowTextColor.Color : PreviewRowLabel.Font = New Font(Font.FontFamily, Size(FocusRowFontSizeEdit))
    End Sub

    ''' <summary>The colours and sizes to the grid; with the default box ticked, the grid's own defaults again; with the total box, the grid's footer with the sums of its number columns.</summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Target Is Nothing Then
            MsgBox("Không có lưới nào đang mở.", MsgBoxStyle.Exclamation)
            Return
        End If
        ' When the grid is bound to something other than a DataTable, t is Nothing and no column
        ' gets a sum. CType throws if MainView is not a GridView.
        Dim t = TryCast(Target.DataSource, DataTable), view = CType(Target.MainView, GridView)
        ' Only Decimal, Double, Integer and Long columns are summed; Single or Short columns are
        ' left alone. The sums are set whether or not the total box is ticked, and the footer line
        ' below decides whether they show.
        For Each c In view.Columns.Cast(Of GridColumn)().Where(Function(x) t IsNot Nothing AndAlso t.Columns.Contains(x.FieldName) AndAlso {GetType(Decimal), GetType(Double), GetType(Integer), GetType(Long)}.Contains(t.Columns(x.FieldName).DataType))
            c.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Next
        view.OptionsView.ShowFooter = TotalCheck.Checked
        ' The default path replaces both styles with empty ones and returns before the colour,
        ' font and row-height steps, so the row height stays as it was.
        If DefaultCheck.Checked Then
            Target.DefaultCellStyle = New DataGridViewCellStyle() : Target.ColumnHeadersDefaultCellStyle = New DataGridViewCellStyle()
            Return
        End If
        ' With header visual styles left on, the header colours set below would not be drawn.
        Target.EnableHeadersVisualStyles = False
        Target.ColumnHeadersDefaultCellStyle.BackColor = HeaderBackColor.Color : Target.ColumnHeadersDefaultCellStyle.ForeColor = HeaderTextColor.Color
        Target.ColumnHeadersDefaultCellStyle.Font = New Font(Target.Font.FontFamily, Size(HeaderFontSizeEdit), FontStyle.Bold)
        Target.DefaultCellStyle.BackColor = GridBackColor.Color : Target.DefaultCellStyle.ForeColor = GridTextColor.Color
        Target.DefaultCellStyle.Font = New Font(Target.Font.FontFamily, Size(GridFontSizeEdit))
        Target.DefaultCellStyle.SelectionBackColor = FocusRowBackColor1.Color : Target.DefaultCellStyle.SelectionForeColor = FocusRowTextColor.Color
        ' Val reads the leading number, so "28px" gives 28, and text with no number gives 0 and
        ' leaves the height unchanged. CInt rounds halves to even, so 22.5 gives 22.
        If Val(RowHeightEdit.Text) > 0 Then Target.RowTemplate.Height = CInt(Val(RowHeightEdit.Text))
        ' RowTemplate only shapes rows created later, so rows already in the grid are resized one
        ' by one.
        For Each r As DataGridViewRow In Target.Rows : r.Height = Target.RowTemplate.Height : Next
        ' Forces a repaint so the new styles show at once.
        Target.Invalidate()
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' Each editor refreshes the preview when focus enters it, so a change shows once focus moves
    ''' to another watched editor, not while it is being typed.
    ''' </summary>
    Private Sub FocusRowTextColor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Preview()
    End Sub

    Private Sub FocusRowBackColor2_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Preview()
    End Sub

    Private Sub FocusRowBackColor1_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Preview()
    End Sub

    Private Sub GridTextColor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Preview()
    End Sub

    Private Sub GridBackColor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Preview()
    End Sub

    Private Sub HeaderTextColor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Preview()
    End Sub

    Private Sub HeaderBackColor_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Preview()
    End Sub

    Private Sub FocusRowFontSizeEdit_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Preview()
    End Sub

    Private Sub GridFontSizeEdit_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Preview()
    End Sub

    Private Sub HeaderFontSizeEdit_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Preview()
    End Sub

    Private Sub DefaultCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' While the default box is ticked, the colour editors cannot be changed, which matches
        ' Save ignoring them in that case.
        ColorGroup.Enabled = Not DefaultCheck.Checked
    End Sub
End Class
